Namespace Hay_game
Module Code
    Public WeekDelayHarvest As Long = 2    ' code constant to absorb time effect of calculation and its
    Public WeekDelayTransport As Long = 2  ' storage in silo.
    ''' <summary>
    ''' Public fields, so any code can change them while running.
    ''' </summary>
    Public RandomDemand As Boolean = False
    Public Animation As Boolean = True
End Module
End Namespace
