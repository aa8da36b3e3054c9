' Public settings shared across the program, with their starting values.
Namespace HayGame
Module vbCode
    Public WeekDelayHarvest As Int32 = 2
    Public WeekDelayTransport As Int32 = 2
    Public RandomDemand As Boolean = False
    Public Animation As Boolean = True
End Module
End Namespace
