Imports System.Collections.Generic
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the main window as the program does and plays its weeks.</summary>
Friend Module Game

    ''' <summary>A port on this machine where nothing listens, so the update check fails at once.</summary>
    Friend Const ClosedUpdateUrl As String = "http://127.0.0.1:1/"

    ''' <summary>The program's folder, where it keeps its documents.</summary>
    Friend ReadOnly ProgramFolder As String = IO.Path.GetDirectoryName(GetType(HayGame.frmHay).Assembly.Location)

    ''' <summary>The results window's folder for its pictures, as the code names it.</summary>
    Friend ReadOnly GraphFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "JALNOVIO", "Hay Game Files")

    ''' <summary>
    ''' The file where the stand-in xdg-open that the tests put first on PATH notes what it is asked
    ''' to open, so that no test starts a desktop program.
    ''' </summary>
    Private ReadOnly OpenedList As String = MakeOpener()

    Private Function MakeOpener() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "hay-tests-" & Process.GetCurrentProcess().Id)
        Dim script As String = IO.Path.Combine(folder, "xdg-open")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & folder & "/opened""" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Return IO.Path.Combine(folder, "opened")
    End Function

    ''' <summary>What the desktop's opener was last asked to open, waiting up to 5 s for it.</summary>
    Friend Function Opened() As String
        For attempt As Integer = 1 To 50
            If IO.File.Exists(OpenedList) AndAlso IO.File.ReadAllText(OpenedList).EndsWith(vbLf) Then
                Dim targets As String() = IO.File.ReadAllLines(OpenedList)
                IO.File.Delete(OpenedList)
                Return targets.Last()
            End If
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Shows the main window with the default settings and the update check pointed at updateUrl.
    ''' The messages of its start go to startMessages; without that list, the start must show none.
    ''' </summary>
    Friend Function Start(Optional ByVal updateUrl As String = ClosedUpdateUrl, Optional ByVal startMessages As List(Of String) = Nothing) As HayGame.frmHay
        HayGame.Code.WeekDelayHarvest = 2
        HayGame.Code.WeekDelayTransport = 2
        HayGame.Code.RandomDemand = False
        HayGame.Code.Animation = False
        IO.File.Delete(OpenedList)
        Environment.SetEnvironmentVariable("WEBUPDATE_URL", updateUrl)
        Dim hay As New HayGame.frmHay
        Using watcher As New DialogWatcher
            hay.Show()
            Application.DoEvents()
            If startMessages Is Nothing Then Assert.Empty(watcher.Messages) Else startMessages.AddRange(watcher.Messages)
        End Using
        Return hay
    End Function

    Friend Sub Order(ByVal hay As HayGame.frmHay, ByVal tons As String)
        hay.TextBox1.Text = tons
        hay.KryptonButton1.PerformClick()
    End Sub

    ''' <summary>Orders 4 tons every week of the year and answers its closing messages.</summary>
    Friend Function PlayYear(ByVal hay As HayGame.frmHay) As DialogWatcher
        Using watcher As New DialogWatcher
            For week As Integer = 1 To 52
                Order(hay, "4")
            Next
            Return watcher
        End Using
    End Function

End Module

''' <summary>
''' Answers each modal dialog that opens while it lives, once (message boxes with OK unless told
''' otherwise), and keeps their captions and messages.
''' </summary>
Friend Class DialogWatcher
    Implements IDisposable

    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Private ReadOnly Answer As Action(Of Form)
    Private ReadOnly Answered As New HashSet(Of Form)
    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        Me.Answer = If(answer, Sub(dialog) dialog.DialogResult = DialogResult.OK)
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse Not Answered.Add(dialog) Then Return
        Captions.Add(dialog.Text)
        ' Mono's message box keeps its message in this field.
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Messages.Add(If(text Is Nothing, "", CStr(text.GetValue(dialog))))
        Answer(dialog)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

End Class
