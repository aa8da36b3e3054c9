' Runs a 52-week hay supply game on a form. Each click on Button1 reads the tons ordered, moves
' that order down a harvest delay and a transport delay into storage, and subtracts the week's
' demand. Every week adds a cost to a running balance, and the display is refreshed. All of this
' lives in shared arrays indexed by internal week: slots 0 to 3 are seeded by NewGame, play fills
' 4 to 55, and the screen shows Week - 3. After the last week, the storage, order and balance
' series are charted on a Chart form.
Imports System.Math

Namespace Hay_game
Public Class HayGame
    Inherits System.Windows.Forms.Form

    'Declare a random number generator object
    Private objRandom As New System.Random(System.DateTime.Now.Ticks Mod System.Int32.MaxValue)
    'Use objRandom.Next(Low, High) to generate an integer between Low and High

    'Data holding arrays
    Private Shared Storage(56), Transport(56), Harvest(56), Demand(56), Order(56) As Long, Balance(56) As Double

    'Tracking variables
    Private Shared TransportingTime, HarvestingTime, Week As Long
    ''' <summary>
    ''' These are the per-ton weekly rates added to Balance: one for tons held in storage, one for
    ''' tons short.
    ''' </summary>
    Private Shared PositiveBalanceCost, NegativeBalanceCost As Double

    'This function generates a random number between Low value and High value
    Public Function GetRandomNumber(Optional ByVal Low As Integer = 1, Optional ByVal High As Integer = 100) As Integer
        ' Random.Next excludes its upper bound, so High + 1 makes High reachable; for example (1,
        ' 4) can return 1, 2, 3 or 4.
        GetRandomNumber = objRandom.Next(Low, High + 1)
    End Function

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub HayGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets up the first game as soon as the form loads.
        NewGame()
    End Sub

    Private Sub NewGame()
        Dim strPicPath As String = Application.StartupPath
        Dim i, j As Integer
        ' Weeks 0 to 3 are seeded so the lookbacks Week - 1 and Week - delay read set values.
        ' Storage(3) = 12 is the stock the first played week starts from.
        Storage(0) = 12 : Storage(1) = 12 : Storage(2) = 12 : Storage(3) = 12
        Transport(0) = 4 : Transport(1) = 4 : Transport(2) = 4 : Transport(3) = 4
        Harvest(0) = 4 : Harvest(1) = 4 : Harvest(2) = 4 : Harvest(3) = 4
        Demand(0) = 4 : Demand(1) = 4 : Demand(2) = 4 : Demand(3) = 4
        Order(0) = 4 : Order(1) = 4 : Order(2) = 4 : Order(3) = 4

        TransportingTime = 2 : HarvestingTime = 2
        ' Held stock costs 0.5 per ton and shortage costs 1 per ton each week.
        PositiveBalanceCost = 0.5 : NegativeBalanceCost = 1
        ' Week 3 is the last seeded slot, so the first click plays week 4, shown as week 1.
        Week = 3
        ' Play is enabled, while the chart and insights menu items stay off until the year ends.
        Button1.Enabled = True : MenuItem5.Enabled = False : MenuItem8.Enabled = False
        Label4.ForeColor = Color.Black : TextBox1.Text = "4"
        Try
            ' Each panel picks one of its numbered pictures at random, for example "Hay storage
            ' 1.jpg" or "Hay storage 2.jpg".
            i = GetRandomNumber(1, 4)
            PictureBox1.Image = System.Drawing.Image.FromFile(strPicPath & "/Hay harvesting " & i.ToString.Trim & ".jpg")
            j = GetRandomNumber(1, 4)
            PictureBox2.Image = System.Drawing.Image.FromFile(strPicPath & "/Hay transporting " & j.ToString.Trim & ".jpg")
            i = GetRandomNumber(1, 2)
            PictureBox3.Image = System.Drawing.Image.FromFile(strPicPath & "/Hay storage " & i.ToString.Trim & ".jpg")
            i = GetRandomNumber(1, 8)
            PictureBox4.Image = System.Drawing.Image.FromFile(strPicPath & "/Hay feeding " & i.ToString.Trim & ".jpg")

            UpdateDisplay()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UpdateDisplay()
        Dim strPicPath As String = Application.StartupPath
        Dim i As Long = 0
        Try
            If Animation Then
                PictureBox11.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_11b2.gif") : PictureBox11.Refresh()
                ' Counting to five million holds the highlighted arrow on screen before it is
                ' switched back. Each arrow along the chain is lit in turn.
                Do Until i >= 5000000 : i += 1 : Loop
                PictureBox11.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_11b.gif") : PictureBox11.Refresh()
                i = 0
                PictureBox7.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_21b2.gif") : PictureBox7.Refresh()
                Do Until i >= 5000000 : i += 1 : Loop
                PictureBox7.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_21b.gif") : PictureBox7.Refresh()
                i = 0
                PictureBox9.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_01b2.gif") : PictureBox9.Refresh()
                Do Until i >= 5000000 : i += 1 : Loop
                PictureBox9.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_01b.gif") : PictureBox9.Refresh()
                i = 0
                PictureBox10.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_01b2.gif") : PictureBox10.Refresh()
                Do Until i >= 5000000 : i += 1 : Loop
                PictureBox10.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_01b.gif") : PictureBox10.Refresh()
                i = 0
                PictureBox8.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_31b2.gif") : PictureBox8.Refresh()
                Do Until i >= 5000000 : i += 1 : Loop
                PictureBox8.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_31b.gif") : PictureBox8.Refresh()
                i = 0
                PictureBox6.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_11b2.gif") : PictureBox6.Refresh()
                Do Until i >= 5000000 : i += 1 : Loop
                PictureBox6.Image = System.Drawing.Image.FromFile(strPicPath & "/arrw02_11b.gif") : PictureBox6.Refresh()
                i = 0
            End If

            With Me
                ' Internal week 3 shows as week 0 and week 55 as week 52.
                .Text = "Hay Game - Week: " & Convert.ToString(Week - 3).Trim & " of 52" : .Refresh()
            End With
            Label1.Text = "Week: " & Convert.ToString(Week - 3).Trim & " of 52"
            With Label4
                .Text = "Storage: " & Convert.ToString(Storage(Week)).Trim & " tons" : .Refresh()
            End With
            With Label5
                .Text = "Demand: " & Convert.ToString(Demand(Week)).Trim & " tons/wk" : .Refresh()
            End With
            With CurrentBalanceText
                .Text = "Current cost: $" & Convert.ToString(Balance(Week)).Trim : .Refresh()
            End With
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The order is read before the week advances, so text that is not a number plays no week.
            Dim Tons As Long = TextBox1.Text
            ' The new-game menu item is disabled while a year is in progress and re-enabled at the
            ' end.
            MenuItem4.Enabled = False : Week += 1
            ' Demand is 4 tons for the first four played weeks (internal 4 to 7). From internal
            ' week 8 it becomes either a random 1 to 10 or a fixed 8.
            If Week >= 8 Then
                If RandomDemand Then
                    Demand(Week) = GetRandomNumber(1, 10)
                Else
                    Demand(Week) = 8
                End If
            Else
                Demand(Week) = 4
            End If
            ' Whatever is ordered is harvested in the same week.
            Order(Week) = Tons : Harvest(Week) = Order(Week)
            ' A shipment starts WeekDelayHarvest weeks after its harvest. If that would reach
            ' before slot 0, nothing ships. A delay of 0 ships this week's harvest at once.
            If Week - WeekDelayHarvest >= 0 Then
                Transport(Week) = Harvest(Week - WeekDelayHarvest)
            Else
                Transport(Week) = 0
            End If
            If Week - WeekDelayTransport >= 0 Then
                ' Storage gains the shipment sent WeekDelayTransport weeks earlier. Example with
                ' both delays 2 in week 4: Transport(2) is the seeded 4, so Storage(4) = 12 + 4 -
                ' 4 = 12.
                Storage(Week) = Storage(Week - 1) + Transport(Week - WeekDelayTransport) - Demand(Week)
            Else
                Storage(Week) = Storage(Week - 1) - Demand(Week)
            End If
            ' Zero stock takes the shortage branch and turns the label red, but adds nothing,
            ' since Abs(0) * 1 = 0.
            If Storage(Week) > 0 Then
                Label4.ForeColor = Color.Black
                ' Balance is Double, so a half-dollar cost such as 5 * 0.5 = 2.5 is kept as it is.
                Balance(Week) = Balance(Week - 1) + Abs(Storage(Week)) * PositiveBalanceCost
            Else
                Label4.ForeColor = Color.Red
                ' A negative stock is charged by its size; for example, -3 tons adds 3 * 1 = 3.
                Balance(Week) = Balance(Week - 1) + Abs(Storage(Week)) * NegativeBalanceCost
            End If
            UpdateDisplay()
            ' Week reaches 55 after 52 clicks from the starting week 3. The year then closes and
            ' the chart menu item is clicked in code to show the results.
            If Week >= 55 Then
                MessageBox.Show("You reached the end of the year. Congratulations!", "End", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Button1.Enabled = False : MenuItem5.Enabled = True
                MenuItem4.Enabled = True : MenuItem8.Enabled = True
                MenuItem5.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Long
        ' Negative entries are rewritten as 0.
        i = Convert.ToInt64(TextBox1.Text)
        If i < 0 Then i = 0
        TextBox1.Text = Convert.ToString(i)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Try
            ' The game's guide PDF beside the executable is handed to the shell to open.
            System.Diagnostics.Process.Start(Application.StartupPath & "/Hay game.pdf")
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' End stops the whole application at once.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        End
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        NewGame()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Each chart is filled with one series of 52 points, matching internal weeks 4 to 55.
        Dim f As New Chart
        Dim i As Long
        Try
            With f.Chart1
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For i = 4 To 55
                    ' Point i - 4 is played week i - 3.
                    .Value(0, i - 4) = Storage(i)
                Next i
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With
            With f.Chart2
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For i = 4 To 55
                    ' The second chart plots the tons ordered each week.
                    .Value(0, i - 4) = Order(i)
                Next i
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With
            With f.Chart3
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For i = 4 To 55
                    ' Balance is cumulative, so this chart rises week by week and its last point
                    ' is the total cost.
                    .Value(0, i - 4) = Balance(i)
                Next i
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With
            ' Balance(55) is the running cost after the final week, which is the year's total.
            f.Label1.Text = "Total Cost is $" & Balance(55).ToString.Trim
            f.Show()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Try
            ' This opens the insights PDF, whose menu item is enabled only once a year is
            ' finished.
            System.Diagnostics.Process.Start(Application.StartupPath & "/Hay game insights.pdf")
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        MessageBox.Show(Application.ProductVersion, "Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' ShowDialog blocks until the options form closes. The delays it may have changed are then
        ' clamped to 0 through 52, and the labels are rewritten.
        Dim f As New frmOptions : f.ShowDialog()
        If WeekDelayHarvest < 0 Then WeekDelayHarvest = 0
        If WeekDelayHarvest > 52 Then WeekDelayHarvest = 52
        Label2.Text = "Harvesting time: " & WeekDelayHarvest.ToString & " weeks"
        If WeekDelayTransport < 0 Then WeekDelayTransport = 0
        If WeekDelayTransport > 52 Then WeekDelayTransport = 52
        Label3.Text = "Transporting time: " & WeekDelayTransport.ToString & " weeks"
    End Sub

End Class
End Namespace
