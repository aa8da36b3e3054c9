Imports System.Collections.Generic
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the main window as the program does and plays its weeks.</summary>
Friend Module Game

    ''' <summary>A port on this machine where nothing listens, so the update check fails at once.</summary>
    Friend Const ClosedUpdateUrl As String = "http://127.0.0.1:1/"

    Friend Function Start() As HayGame.frmHay
        HayGame.Code.WeekDelayHarvest = 2
        HayGame.Code.WeekDelayTransport = 2
        HayGame.Code.RandomDemand = False
        HayGame.Code.Animation = False
        If Environment.GetEnvironmentVariable("WEBUPDATE_URL") Is Nothing Then Environment.SetEnvironmentVariable("WEBUPDATE_URL", ClosedUpdateUrl)
        Dim hay As New HayGame.frmHay
        hay.Show()
        Application.DoEvents()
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

    ''' <summary>The results window's folder for its pictures, as the code names it.</summary>
    Friend ReadOnly GraphFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "JALNOVIO", "Hay Game Files")

End Module

''' <summary>
''' Answers each modal dialog that opens while it lives (message boxes with OK unless told
''' otherwise), and keeps their captions and messages.
''' </summary>
Friend Class DialogWatcher
    Implements IDisposable

    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Private ReadOnly Answer As Action(Of Form)
    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        Me.Answer = If(answer, Sub(dialog) dialog.DialogResult = DialogResult.OK)
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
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
