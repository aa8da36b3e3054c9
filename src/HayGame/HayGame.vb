' Runs a 52-week hay supply game in a Windows form. Each click of Button1 takes the order typed in
' TextBox1 and passes it through the harvest and transport delays read from Code. It then
' subtracts that week's demand from storage and adds a holding or shortage cost to a running
' balance. All game state lives in Shared arrays indexed by week: slots 0 to 3 are seeded history
' and slots 4 to 55 are played. NewGame must run first to seed that history and set Week,
' UpdateDisplay redraws after each step, and at week 55 the chart menu is enabled and fired to
' plot the year.
Namespace HayGame
Public Class HayGame

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Shared TransportingTime As Integer
    Private Shared HarvestingTime As Integer
    ''' <summary>
    ''' Each array has 57 slots (0 to 56); play writes indices 4 through 55, one per turn, and being
    ''' Shared they hold one game for every instance of the form.
    ''' </summary>
    Private Shared Storage(56) As Integer
    Private Shared Transport(56) As Integer
    Private Shared Harvest(56) As Integer
    Private Shared Demand(56) As Integer
    Private Shared Order(56) As Integer
    ''' <summary>
    ''' Running total of cost; slots 0 to 3 are never assigned, so Balance(3) stays 0 and the first
    ''' played week adds onto zero.
    ''' </summary>
    Private Shared Balance(56) As Double
    Private Shared PositiveBalanceCost As Double
    Private Shared NegativeBalanceCost As Double
    ''' <summary>
    ''' Array index of the last completed week; the week shown to the player is Week - 3, so index 4
    ''' is week 1 and index 55 is week 52.
    ''' </summary>
    Private Shared Week As Integer
    ''' <summary>
    ''' Ticks modulo Integer.MaxValue keeps the seed inside the Integer range that CInt and Random
    ''' accept.
    ''' </summary>
    Private objRandom As New System.Random(CInt(System.DateTime.Now.Ticks Mod Integer.MaxValue))

    Public Function GetRandomNumber(Optional ByVal Low As Integer = 1, Optional ByVal High As Integer = 100) As Integer
        ' Random.Next excludes its upper bound, so adding 1 makes High inclusive:
        ' GetRandomNumber(1, 4) returns 1, 2, 3 or 4.
        Return objRandom.Next(Low, High + 1)
    End Function

    Private Sub HayGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NewGame()
    End Sub

    ''' <summary>
    ''' Resets only slots 0 to 3 and Week = 3; later slots keep values from an earlier game until
    ''' each turn overwrites them, which holds because every array is written at Week before
    ''' anything reads it at Week.
    ''' </summary>
    Private Sub NewGame()
        Dim PictPath As String = My.Application.Info.DirectoryPath

        ' Three weeks of history with 12 tons stored and 4 tons flowing through every stage, so
        ' the lookbacks in the first played weeks find steady values.
        Storage(0) = 12
        Storage(1) = 12
        Storage(2) = 12
        Storage(3) = 12
        Transport(0) = 4
        Transport(1) = 4
        Transport(2) = 4
        Transport(3) = 4
        Harvest(0) = 4
        Harvest(1) = 4
        Harvest(2) = 4
        Harvest(3) = 4
        Demand(0) = 4
        Demand(1) = 4
        Demand(2) = 4
        Demand(3) = 4
        Order(0) = 4
        Order(1) = 4
        Order(2) = 4
        Order(3) = 4
        TransportingTime = 2
        HarvestingTime = 2
        PositiveBalanceCost = 0.5
        NegativeBalanceCost = 1
        Week = 3
        ' Button1 is the turn button; the chart and insights menus stay off until the year ends.
        Button1.Enabled = True
        MenuItem5.Enabled = False
        MenuItem8.Enabled = False
        Label4.ForeColor = Color.Black
        TextBox1.Text = "4"

        ' If a picture file is missing, FromFile throws and the catch shows the error, and
        ' UpdateDisplay is skipped along with the remaining pictures.
        Try
            Dim num As Integer = GetRandomNumber(1, 4)
            PictureBox1.Image = System.Drawing.Image.FromFile(PictPath & "/Hay harvesting " + num.ToString.Trim + ".jpg")
            num = GetRandomNumber(1, 4)
            PictureBox2.Image = System.Drawing.Image.FromFile(PictPath & "/Hay transporting " + num.ToString.Trim + ".jpg")
            num = GetRandomNumber(1, 2)
            PictureBox3.Image = System.Drawing.Image.FromFile(PictPath & "/Hay storage " + num.ToString.Trim + ".jpg")
            num = GetRandomNumber(1, 8)
            PictureBox4.Image = System.Drawing.Image.FromFile(PictPath & "/Hay feeding " + num.ToString.Trim + ".jpg")
            UpdateDisplay()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub UpdateDisplay()
        Dim PictPath As String = My.Application.Info.DirectoryPath
        ' The flash delay shrinks as the year goes on: index 4 gives 142 ms and index 55 gives 40
        ' ms per arrow.
        Dim time As Integer = 150 - (Week * 2)

        Try
            ' Flashes the six arrows one after another, holding each with Sleep on the UI thread,
            ' so the form does not respond for about six times the delay per turn; Refresh forces
            ' each repaint before the sleep.
            If Code.Animation = True Then
                PictureBox11.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_11b2.gif")
                PictureBox11.Refresh()
                System.Threading.Thread.Sleep(time)
                PictureBox11.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_11b.gif")
                PictureBox11.Refresh()

                PictureBox7.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_21b2.gif")
                PictureBox7.Refresh()
                System.Threading.Thread.Sleep(time)
                PictureBox7.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_21b.gif")
                PictureBox7.Refresh()

                PictureBox9.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_01b2.gif")
                PictureBox9.Refresh()
                System.Threading.Thread.Sleep(time)
                PictureBox9.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_01b.gif")
                PictureBox9.Refresh()

                PictureBox10.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_01b2.gif")
                PictureBox10.Refresh()
                System.Threading.Thread.Sleep(time)
                PictureBox10.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_01b.gif")
                PictureBox10.Refresh()

                PictureBox8.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_31b2.gif")
                PictureBox8.Refresh()
                System.Threading.Thread.Sleep(time)
                PictureBox8.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_31b.gif")
                PictureBox8.Refresh()

                PictureBox6.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_11b2.gif")
                PictureBox6.Refresh()
                System.Threading.Thread.Sleep(time)
                PictureBox6.Image = System.Drawing.Image.FromFile(PictPath & "/arrw02_11b.gif")
                PictureBox6.Refresh()
            End If

            With Me
                .Text = "Hay Game" & " - Week: " & Convert.ToString(Week - 3).Trim & " of 52"
                .Refresh()
            End With

            Label1.Text = "Week: " & Convert.ToString(Week - 3).Trim & " of 52"
            With Label4
                .Text = "Storage: " & Convert.ToString(Storage(Week)).Trim & " tons"
                .Refresh()
            End With
            With Label5
                .Text = "Demand: " & Convert.ToString(Demand(Week)).Trim & " tons/wk"
                .Refresh()
            End With
            With CurrentBalanceText
                .Text = "Current cost: $" & Convert.ToString(Balance(Week)).Trim
                .Refresh()
            End With

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim TexNum As Integer

            ' Bad input (text that is not a whole number, or a negative number) resets the box to
            ' 0 and returns without advancing the week. So does a value over 1000, after a
            ' warning.
            If Integer.TryParse(TextBox1.Text, TexNum) = False Then
                TextBox1.Text = "0"
                Return

            ElseIf CType(TextBox1.Text, Integer) < 0 Then
                TextBox1.Text = "0"
                Return
            ElseIf CType(TextBox1.Text, Integer) > 1000 Then
                MessageBox.Show("I don't believe you need this many rounds of hay!", "Hay Game", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextBox1.Text = "0"
                Return
            End If

            ' New Game stays disabled during play and is re-enabled only when the year ends.
            MenuItem4.Enabled = False

            Week = Week + 1
            ' Demand is 4 for indices 4 to 7 (the first four played weeks) and then steps up to 8,
            ' or to a random 1 to 10 when Code.RandomDemand is set.
            If Week >= 8 Then
                If Code.RandomDemand = True Then
                    Demand(Week) = GetRandomNumber(1, 10)
                Else
                    Demand(Week) = 8
                End If
            Else
                Demand(Week) = 4
            End If

            Order(Week) = CType(TextBox1.Text, Integer)
            ' The order is harvested in the same week it is placed.
            Harvest(Week) = Order(Week)

            ' With harvest delay 2 and transport delay 2, an order placed at index 4 is
            ' transported at index 6 and reaches storage at index 8.
            If Week - Code.WeekDelayHarvest >= 0 Then
                Transport(Week) = Harvest(Week - Code.WeekDelayHarvest)
            Else : Transport(Week) = 0
            End If

            ' Delays may be up to 52, so the lookback can go below index 0; in those weeks nothing
            ' arrives, instead of reading out of range.
            If Week - Code.WeekDelayTransport >= 0 Then
                ' Storage can go negative, which records unmet demand carried forward as a
                ' shortage.
                Storage(Week) = Storage(Week - 1) + Transport(Week - Code.WeekDelayTransport) - Demand(Week)
            Else : Storage(Week) = Storage(Week - 1) - Demand(Week)
            End If

            ' Stock over zero costs 0.5 per ton per week and a shortage costs 1 per ton. For
            ' example, 12 tons adds 6 and -3 tons adds 3; exactly 0 counts as the red case but
            ' adds nothing.
            If Storage(Week) > 0 Then
                Label4.ForeColor = Color.Black
                Balance(Week) = Balance(Week - 1) + (System.Math.Abs(Storage(Week)) * PositiveBalanceCost)
            Else
                Label4.ForeColor = Color.Red
                Balance(Week) = Balance(Week - 1) + (System.Math.Abs(Storage(Week)) * NegativeBalanceCost)
            End If

            UpdateDisplay()
            ' Index 55 is the 52nd played week; the chart is then shown by firing MenuItem5's
            ' click handler.
            If Week >= 55 Then
                MessageBox.Show("You reached the end of the year. Congratulations!", "End", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Button1.Enabled = False
                MenuItem5.Enabled = True
                MenuItem4.Enabled = True
                MenuItem8.Enabled = True
                MenuItem5.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim TexNum As Long
        ' Negative values are raised to 0 and written back; text that is not a whole number makes
        ' Convert.ToInt64 throw.
        TexNum = Convert.ToInt64(TextBox1.Text)
        If TexNum < 0 Then
            TexNum = 0
        End If
        TextBox1.Text = Convert.ToString(TexNum)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Try
            ' Opens the PDF through the shell's default viewer, and only when the file exists
            ' beside the executable.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/Hay game.pdf") Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "/Hay game.pdf")
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' End stops the process at once, without the usual form closing events.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        End
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        NewGame()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim Frm As New Chart

        Dim WeekN As Integer

        Try
            With Frm.Chart1
                ' One series of 52 points; WeekN - 4 maps array indices 4 to 55 onto chart points
                ' 0 to 51.
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For WeekN = 4 To 55
                    .Value(0, WeekN - 4) = Storage(WeekN)
                Next WeekN
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            With Frm.Chart2
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For WeekN = 4 To 55
                    .Value(0, WeekN - 4) = Order(WeekN)
                Next WeekN
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            With Frm.Chart3
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For WeekN = 4 To 55
                    .Value(0, WeekN - 4) = Balance(WeekN)
                Next WeekN
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            With Frm.Chart4
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For WeekN = 4 To 55
                    .Value(0, WeekN - 4) = Demand(WeekN)
                Next WeekN
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            ' Balance is cumulative, so the value at index 55 is the whole year's cost.
            Frm.Label1.Text = "Total Cost is $" + Balance(55).ToString.Trim

            Frm.Show()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Try
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/Hay game insights.pdf") Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "/Hay game insights.pdf")
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        MessageBox.Show(Application.ProductVersion, "Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim Opt As New frmOptions
        Opt.ShowDialog()

        ' Delays are clamped to 0 to 52 after the dialog closes, so a lookback never reaches past
        ' the played year; the labels then show the clamped values.
        If Code.WeekDelayHarvest < 0 Then
            Code.WeekDelayHarvest = 0
        End If
        If Code.WeekDelayHarvest > 52 Then
            Code.WeekDelayHarvest = 52
        End If
        Label2.Text = "Harvesting time: " + Code.WeekDelayHarvest.ToString + " weeks"

        If Code.WeekDelayTransport < 0 Then
            Code.WeekDelayTransport = 0
        End If
        If Code.WeekDelayTransport > 52 Then
            Code.WeekDelayTransport = 52
        End If
        Label3.Text = "Transporting time: " + Code.WeekDelayTransport.ToString + " weeks"
    End Sub

End Class
End Namespace
