Namespace HayGame
''' <summary>
''' Module members are global, so every form reading these sees the latest value.
''' </summary>
Module Code
    Public WeekDelayHarvest As Integer = 2 ' Number of weeks of delay between bailing hay and harvesting.
    Public WeekDelayTransport As Integer = 2 ' Number of weeks of delay between harvesting and transporting hay.
    Public RandomDemand As Boolean = False 'variable to determine dynamic or deterministic demand
    Public Animation As Boolean = True
End Module
End Namespace
