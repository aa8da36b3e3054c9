' Stand-in for the WebUpdate library (clsWebUpdate), which no registry here serves. It holds only the
' members that frmHay and frmAbout use.
'
' The update file (url & updatefile) is plain text, one line a program:
'     <appname> <version> [message]
' for example "hg 1.2.0.0 The results window prints in colour". The version has two to four parts.
' The setup file (url & setupfilename) is a zip that holds runfilename.
'
' When the environment variable WEBUPDATE_URL is set, it replaces url, so that a run or a test can
' point the update check at a server on this machine.
Imports System.IO
Imports System.IO.Compression
Imports System.Net

Namespace WebUpdate

    Public Class clsWebUpdate
        Public url As String
        Public updatefile As String
        Public setupfilename As String
        Public appname As String
        Public appdescription As String
        Public appmajor As Integer
        Public appminor As Integer
        Public appbuild As Integer
        Public apprevision As Integer
        ''' <summary>Both callers ask for no download during CheckUpdate, and none is made.</summary>
        Public downloadit As Boolean
        Public savedownloadedfile As Boolean
        Public installit As Boolean
        Public runfilename As String
        Public webmessage As String = ""
        Public blnError As Boolean
        Public strErrorMsg As String = ""

        Private Function Address(ByVal fileName As String) As String
            Dim local As String = Environment.GetEnvironmentVariable("WEBUPDATE_URL")
            Return If(String.IsNullOrEmpty(local), url, local) & fileName
        End Function

        ''' <summary>
        ''' True when the update file publishes a newer version for appname than
        ''' appmajor.appminor.appbuild.apprevision; its message goes to webmessage.
        ''' </summary>
        Public Function CheckUpdate() As Boolean
            blnError = False : strErrorMsg = "" : webmessage = ""
            Try
                Dim published As String
                Using client As New WebClient
                    published = client.DownloadString(Address(updatefile))
                End Using
                For Each line As String In published.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim parts As String() = line.Split(New Char() {" "c}, 3, StringSplitOptions.RemoveEmptyEntries)
                    If parts.Length >= 2 AndAlso parts(0) = appname Then
                        If parts.Length = 3 Then webmessage = parts(2).Trim()
                        Return Version.Parse(parts(1)) > New Version(appmajor, appminor, appbuild, apprevision)
                    End If
                Next
                Throw New InvalidDataException(updatefile & " names no version for " & appname)
            Catch ex As Exception
                blnError = True : strErrorMsg = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Downloads the setup zip into a folder of the temporary folder, keeps it there when
        ''' savedownloadedfile is set, and when installit is set unpacks it and starts runfilename.
        ''' </summary>
        Public Function DownloadUpdate_Progress() As Boolean
            blnError = False : strErrorMsg = ""
            Try
                Dim folder As String = Path.Combine(Path.GetTempPath(), appname & " update")
                Dim setupFile As String = Path.Combine(folder, setupfilename)
                Directory.CreateDirectory(folder)
                Using client As New WebClient
                    client.DownloadFile(Address(setupfilename), setupFile)
                End Using
                If installit Then
                    Dim unpacked As String = Path.Combine(folder, Path.GetFileNameWithoutExtension(setupfilename))
                    If Directory.Exists(unpacked) Then Directory.Delete(unpacked, True)
                    ZipFile.ExtractToDirectory(setupFile, unpacked)
                    Process.Start(Path.Combine(unpacked, runfilename))
                End If
                If Not savedownloadedfile Then File.Delete(setupFile)
                Return True
            Catch ex As Exception
                blnError = True : strErrorMsg = ex.Message
                Return False
            End Try
        End Function
    End Class

End Namespace
