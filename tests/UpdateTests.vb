Imports System.Collections.Generic
Imports System.IO
Imports System.Net

''' <summary>The update check, the About box and the two documents.</summary>
Public Class UpdateTests
    Implements IDisposable

    ''' <summary>An update server on this machine; every address it serves holds PublishedText.</summary>
    Private ReadOnly Server As New HttpListener
    ''' <summary>
    ''' Set once in the constructor, from the port the probe found free.
    ''' </summary>
    Private ReadOnly ServerUrl As String
    ''' <summary>
    ''' Read on the listener's thread for each request. Tests set it before they start the check
    ''' that fetches it.
    ''' </summary>
    Private PublishedText As String = ""
    Private ReadOnly Version As Version = GetType(HayGame.frmHay).Assembly.GetName().Version
    ''' <summary>
    ''' Stays Nothing until a test starts the game, which is why Dispose uses ?.
    ''' </summary>
    Private Hay As HayGame.frmHay

    Public Sub New()
        ' Port 0 lets the system choose a free port. The probe is stopped so the HttpListener can
        ' take that port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        ServerUrl = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Server.Prefixes.Add(ServerUrl)
        Server.Start()
        ' Starts the first asynchronous wait. Serve starts each later one.
        Server.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    Private Sub Serve(ByVal request As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            ' EndGetContext throws once Close has run in Dispose. Returning here ends the chain of
            ' waits.
            context = Server.EndGetContext(request)
        Catch ex As Exception
            Return
        End Try
        ' The next wait starts before this response is written, so another request can be accepted
        ' meanwhile.
        Server.BeginGetContext(AddressOf Serve, Nothing)
        Dim body As Byte() = Text.Encoding.UTF8.GetBytes(PublishedText)
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Hay?.Dispose()
        Server.Close()
    End Sub

    ''' <summary>Opens About, clicks the given buttons in turn and keeps the messages they show.</summary>
    Private Function UseAbout(ByVal ParamArray buttons As Func(Of HayGame.frmAbout, Button)()) As DialogWatcher
        ' Any dialog other than About is closed with OK. The button clicks for About are posted
        ' with BeginInvoke, so they run in order through About's own message loop.
        Using watcher As New DialogWatcher(Sub(dialog)
                                               Dim about As HayGame.frmAbout = TryCast(dialog, HayGame.frmAbout)
                                               If about Is Nothing Then
                                                   dialog.DialogResult = DialogResult.OK
                                               Else
                                                   about.BeginInvoke(Sub()
                                                                         For Each button As Func(Of HayGame.frmAbout, Button) In buttons
                                                                             button(about).PerformClick()
                                                                         Next
                                                                     End Sub)
                                               End If
                                           End Sub)
            Hay.AboutToolStripMenuItem.PerformClick()
            ' The watcher is returned after its Using block has disposed it. Callers only read
            ' what it collected.
            Return watcher
        End Using
    End Function

    <Fact>
    Public Sub StartAnnouncesANewerVersionWithItsMessage()
        PublishedText = "hg " & New Version(Version.Major + 1, 0, 0, 0).ToString() & " Charts print in colour" & vbLf
        Dim messages As New List(Of String)
        Hay = Game.Start(ServerUrl, messages)
        Assert.Equal({"A newer version is available for download in File/About/Update" & Environment.NewLine & Environment.NewLine & "Charts print in colour"}, messages)
    End Sub

    <Theory>
    <InlineData("latest", "The current version is the latest version")>
    <InlineData("newer", "Do you want to download and install the latest version?")>
    <InlineData("unreachable", "The following error(s) occurred:")>
    Public Sub AboutUpdateSaysWhatTheCheckFound(ByVal published As String, ByVal said As String)
        Hay = Game.Start()
        PublishedText = "other 99.0" & vbLf & "hg " & If(published = "newer", New Version(Version.Major, Version.Minor, Version.Build, Version.Revision + 1), Version).ToString()
        Environment.SetEnvironmentVariable("WEBUPDATE_URL", If(published = "unreachable", ClosedUpdateUrl, ServerUrl))
        Dim watcher As DialogWatcher = UseAbout(Function(about) about.KryptonButton5, Function(about) about.KryptonButton2)
        ' Messages(1) is the text of the second dialog, the one captioned Update Hay Game.
        Assert.Equal({"About", "Update Hay Game"}, watcher.Captions)
        Assert.StartsWith(said, watcher.Messages(1))
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndOpensTheWebsite()
        Hay = Game.Start()
        Dim version As String = Nothing
        ' The first function reads the label during the clicks and then returns the button to
        ' press.
        UseAbout(Function(about)
                     version = about.KryptonLabel3.Text
                     Return about.KryptonButton3
                 End Function, Function(about) about.KryptonButton2)
        ' Me.Version is needed because VB names are case-insensitive, so the local version hides
        ' the field.
        Assert.Equal("Version " & Me.Version.ToString(), version)
        Assert.Equal("https://www.vendor.example/hay.html", Game.Opened())
    End Sub

    <Fact>
    Public Sub InstructionsOpenTheDocumentOrSayItIsMissing()
        Hay = Game.Start()
        Dim document As String = Path.Combine(ProgramFolder, "Hay game instructions.pdf")
        Hay.InstructionsToolStripMenuItem.PerformClick()
        Assert.Equal(ProgramFolder & "/Hay game instructions.pdf", Game.Opened())

        ' The document is moved aside to test the missing case. Finally puts it back even if an
        ' assertion fails.
        File.Move(document, document & ".away")
        Try
            Using watcher As New DialogWatcher
                Hay.InstructionsToolStripMenuItem.PerformClick()
                ' The expected text spells the name differently from the file on disk, so this
                ' string must match exactly.
                Assert.Equal({"The file 'Hay Game Instructions.PDF' was not found"}, watcher.Messages)
            End Using
        Finally
            File.Move(document & ".away", document)
        End Try
    End Sub

End Class
