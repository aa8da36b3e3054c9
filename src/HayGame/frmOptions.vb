Namespace HayGame
''' <summary>
''' Game options. OK stores them in Code and closes, Cancel closes without storing; the main window
''' then clamps the delays to 0 to 52 weeks.
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Show the current options
        TextBox1.Text = WeekDelayHarvest.ToString
        TextBox2.Text = WeekDelayTransport.ToString
        CheckBox1.Checked = RandomDemand
        CheckBox2.Checked = Animation

    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click

        'Store the options; a delay that is not a whole number stays as it was
        Dim Weeks As Integer
        If Integer.TryParse(TextBox1.Text, Weeks) Then WeekDelayHarvest = Weeks
        If Integer.TryParse(TextBox2.Text, Weeks) Then WeekDelayTransport = Weeks
        RandomDemand = CheckBox1.Checked
        Animation = CheckBox2.Checked
        Close()

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click

        Close()

    End Sub

End Class
End Namespace
