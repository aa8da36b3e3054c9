Namespace HayGame
''' <summary>
''' Opens a document, folder or web page with the desktop's opener. Mono on Linux hands none of them
''' to the opener itself (Process.Start only runs programs there), so there xdg-open is started.
''' </summary>
Module Desktop
    Public Function Open(ByVal target As String) As Process
        If Environment.OSVersion.Platform = PlatformID.Unix Then Return Process.Start("xdg-open", """" & target & """")
        Return Process.Start(target)
    End Function
End Module
End Namespace
