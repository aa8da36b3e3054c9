' Public settings shared project-wide: two delay counts and two flags.
Namespace Hay_game
Module Code
    Public WeekDelayHarvest As Long = 2
    Public WeekDelayTransport As Long = 2
    Public RandomDemand As Boolean = False
    Public Animation As Boolean = True
End Module
End Namespace
