' Runs a week-by-week hay supply simulation in a Windows form. Each week the player enters an
' order, and the form pushes it through harvesting and transport delays into storage, which weekly
' demand draws down. Shared arrays indexed by the week counter hold each week's storage,
' transport, harvest, demand, order and running cost, and NewGame seeds indices 0 to 3 as history.
' Button1_Click advances one week, fills that week's entries from earlier ones, then calls
' UpdateDisplay to redraw the labels. After index 55 the game stops and the chart form is filled
' from the same arrays, while menu handlers open PDF files, the options dialog and a new game.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.IO

' This is the ignition section of the program!

Namespace Hay_game
Public Class HayGame
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Seeded from the clock's tick count reduced modulo Integer.MaxValue, so the seed fits an
    ''' Integer; one instance is kept so successive calls continue one sequence.
    ''' </summary>
    Dim objRandom As New Random(CInt(Now.Ticks Mod Integer.MaxValue))
    '---------------------------------------------------------------------------
    ' FUNCTION : GetRandomNumber
    '
    ' INPUTS   : Low  - Low bound of range allowed  (Optional, Default = 1)
    '            High - High bound of range (Optional, Default = 100)
    '
    ' RETURNS  : Random number
    '
    ' DESC     : Given a range, returns a random integer within it
    '---------------------------------------------------------------------------
    Public Function GetRandomNumber(Optional ByVal Low As Integer = 1, _
                                    Optional ByVal High As Integer = 100) As Integer
        ' Random.Next excludes its upper bound, so High + 1 makes High itself reachable:
        ' GetRandomNumber(1, 4) yields 1, 2, 3 or 4. High must be below Integer.MaxValue, or the
        ' addition overflows.
        Return objRandom.Next(Low, High + 1)
    End Function

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub HayGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NewGame()
    End Sub

    ''' <summary>
    ''' Per-week arrays indexed by Week: 0 to 3 are seeded history, 4 to 55 are the 52 played weeks,
    ''' and a size of 57 leaves index 56 spare.
    ''' </summary>
    Private Shared Storage(56) As Long
    Private Shared Transport(56) As Long
    Private Shared Harvest(56) As Long
    Private Shared Demand(56) As Long
    Private Shared Order(56) As Long
    ''' <summary>
    ''' Cumulative cost: each entry is the previous week's entry plus that week's carrying or
    ''' shortage charge, so Balance(55) is the year's total. Indices 0 to 3 are not written in this
    ''' code and stay zero, so week 4 starts from zero.
    ''' </summary>
    Private Shared Balance(56) As Double
    Private Shared TransportingTime As Long
    Private Shared HarvestingTime As Long
    Private Shared PositiveBalanceCost As Double
    Private Shared NegativeBalanceCost As Double
    ''' <summary>
    ''' Index of the last completed week; the displayed week number is Week - 3, so the start value
    ''' 3 shows as week 0 and the first click computes index 4.
    ''' </summary>
    Private Shared Week As Long

    ''' <summary>
    ''' Resets the counters and the seeded history only. Entries from index 4 onward keep the
    ''' previous game's values until each week's click overwrites them in order, before they are
    ''' displayed or charted.
    ''' </summary>
    Private Sub NewGame()
        Dim i As Integer
        Dim Path As String
        Path = Application.StartupPath

        ' Setting initial constants for the simulation

        Storage(0) = 12
        ' Seeding weeks 0 to 3 gives the first played weeks earlier values to read: Storage(Week -
        ' 1) and the delayed Transport and Harvest lookups at week 4 land on these entries.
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

        ' The order button is on, while the chart and insights menu items stay off until the final
        ' week enables them.
        Me.Button1.Enabled = True
        Me.MenuItem5.Enabled = False
        MenuItem8.Enabled = False

        Label4.ForeColor = Color.Black

        ' The default order equals the seeded weekly demand of 4.
        TextBox1.Text = "4"

        Try
            ' Setting chosen images for game

            i = GetRandomNumber(1, 4)
            ' Random numbers choose among numbered picture files in the startup folder: 1 to 4 for
            ' harvesting and transporting, 1 to 2 for storage and 1 to 8 for feeding. A missing
            ' file throws, and UpdateDisplay is then skipped because it sits inside the same Try.
            Me.PictureBox1.Image = Bitmap.FromFile(Path & "\Hay harvesting " & i.ToString.Trim & ".jpg")

            i = GetRandomNumber(1, 4)
            Me.PictureBox2.Image = Bitmap.FromFile(Path & "\Hay transporting " & i.ToString.Trim & ".jpg")

            i = GetRandomNumber(1, 2)
            Me.PictureBox3.Image = Bitmap.FromFile(Path & "\Hay storage " & i.ToString.Trim & ".jpg")

            i = GetRandomNumber(1, 8)
            Me.PictureBox4.Image = Bitmap.FromFile(Path & "\Hay feeding " & i.ToString.Trim & ".jpg")

            UpdateDisplay()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " + ex.ToString, _
                "Error", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws the title and labels from the entries at the current Week, after an optional arrow
    ''' animation. Callers must have filled Storage, Demand and Balance at that index first.
    ''' </summary>
    Private Sub UpdateDisplay()
        Dim aux As Long
        Dim Path As String

        Path = Application.StartupPath

        aux = 0

        Try

            ' Show animation during steps simulations
            If Animation Then

                ' Each arrow is swapped to its highlighted image, repainted at once with Refresh,
                ' held by a counting loop of 5,000,000 steps, then restored, across six boxes in a
                ' fixed order. The loop is a busy wait on the UI thread, so the pause length
                ' depends on processor speed and the form takes no input meanwhile.
                PictureBox11.Image = Bitmap.FromFile(Path & "\arrw02_11b2.gif")
                PictureBox11.Refresh()
                While (aux < 5000000)
                    aux += 1
                End While
                PictureBox11.Image = Bitmap.FromFile(Path & "\arrw02_11b.gif")
                PictureBox11.Refresh()
                aux = 0

                PictureBox7.Image = Bitmap.FromFile(Path & "\arrw02_21b2.gif")
                PictureBox7.Refresh()
                While (aux < 5000000)
                    aux += 1
                End While
                PictureBox7.Image = Bitmap.FromFile(Path & "\arrw02_21b.gif")
                PictureBox7.Refresh()
                aux = 0

                PictureBox9.Image = Bitmap.FromFile(Path & "\arrw02_01b2.gif")
                PictureBox9.Refresh()
                While (aux < 5000000)
                    aux += 1
                End While
                PictureBox9.Image = Bitmap.FromFile(Path & "\arrw02_01b.gif")
                PictureBox9.Refresh()
                aux = 0

                PictureBox10.Image = Bitmap.FromFile(Path & "\arrw02_01b2.gif")
                PictureBox10.Refresh()
                While (aux < 5000000)
                    aux += 1
                End While
                PictureBox10.Image = Bitmap.FromFile(Path & "\arrw02_01b.gif")
                PictureBox10.Refresh()
                aux = 0

                PictureBox8.Image = Bitmap.FromFile(Path & "\arrw02_31b2.gif")
                PictureBox8.Refresh()
                While (aux < 5000000)
                    aux += 1
                End While
                PictureBox8.Image = Bitmap.FromFile(Path & "\arrw02_31b.gif")
                PictureBox8.Refresh()
                aux = 0

                PictureBox6.Image = Bitmap.FromFile(Path & "\arrw02_11b2.gif")
                PictureBox6.Refresh()
                While (aux < 5000000)
                    aux += 1
                End While
                PictureBox6.Image = Bitmap.FromFile(Path & "\arrw02_11b.gif")
                PictureBox6.Refresh()
                aux = 0
            End If

            ' Update current period displayed in the game
            With Me
                ' At Week 55 the title reads week 52 of 52.
                .Text = "Hay Game - Week: " & Convert.ToString(Week - 3).Trim & " of 52"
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
            MessageBox.Show("Exception occurred: " + ex.ToString, _
                "Error", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The order is read before the week advances, so text that is not a number plays no week.
            Dim Tons As Long = TextBox1.Text

            ' Disables the new-game menu item mid-game; it comes back on only when the final week
            ' is reached.
            MenuItem4.Enabled = False

            ' Increase current period of the simulation
            Week += 1

            ' Set demand as constant or random

            If Week >= 8 Then
                ' Demand is 4 through index 7 (displayed weeks 1 to 4). From index 8 it is either
                ' 8 every week or a random 1 to 10, depending on RandomDemand.
                If RandomDemand Then
                    Demand(Week) = GetRandomNumber(1, 10)
                Else
                    Demand(Week) = 8
                End If
            Else
                Demand(Week) = 4
            End If

            ' The quantity of hay ordered is the one written by the user in the TextBox "Order"
            Order(Week) = Tons

            ' It is assumed that all the ordered hay is being harvested
            Harvest(Week) = Order(Week)

            ' Harvest delay: hay ordered in week W enters transport in week W + WeekDelayHarvest.
            ' With a delay of 2 at week 4, Transport(4) = Harvest(2) = 4 from the seeds. A delay
            ' longer than Week gives zero arrivals instead of a negative index.
            If (Week - WeekDelayHarvest) >= 0 Then
                Transport(Week) = Harvest(Week - WeekDelayHarvest)
            Else
                Transport(Week) = 0
            End If

            ' Transport delay: storage gains what entered transport WeekDelayTransport weeks
            ' earlier and loses this week's demand. With a delay of 2 at week 4, Storage(4) = 12 +
            ' Transport(2) 4 - Demand(4) 4 = 12, so an order reaches storage only after both
            ' delays combined.
            If (Week - WeekDelayTransport) >= 0 Then
                Storage(Week) = Storage(Week - 1) + Transport(Week - WeekDelayTransport) - Demand(Week)
            Else
                Storage(Week) = Storage(Week - 1) - Demand(Week)
            End If

            ' Calculate cost of this week, which is based on the cumulative total cost of last week
            If Storage(Week) > 0 Then
                ' Carrying cost is calculated as cost/(ton.wk)
                Label4.ForeColor = Color.Black
                ' Balance is cumulative. Storage of 12 adds 12 * 0.5 = 6.
                Balance(Week) = Balance(Week - 1) + Math.Abs(Storage(Week)) * PositiveBalanceCost
            Else
                ' Shortage cost is calculated as cost/(ton.wk)
                Label4.ForeColor = Color.Red
                ' Storage at or below zero counts as shortage at 1 per ton. Exactly zero adds
                ' nothing but still turns the label red, and storage of -3 adds 3. Negative
                ' storage carries forward through Storage(Week - 1), so a shortage persists until
                ' arrivals cover it.
                Balance(Week) = Balance(Week - 1) + Math.Abs(Storage(Week)) * NegativeBalanceCost
            End If

            ' Must follow the calculations above, since it reads this week's entries.
            UpdateDisplay()

            ' When final week is reached
            If Week >= 55 Then
                ' Index 55 is the 52nd played week. Disabling Button1 keeps Week from passing 55,
                ' and PerformClick on MenuItem5 opens the chart at once.
                MessageBox.Show("You reached the end of the year. Congratulations!", "End", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Button1.Enabled = False
                MenuItem5.Enabled = True
                MenuItem4.Enabled = True
                MenuItem8.Enabled = True
                MenuItem5.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " + ex.ToString, _
                "Error", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clamps a negative order to zero and writes the parsed value back, so "-5" becomes "0".
    ''' Convert.ToInt64 throws on text that is not an integer.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aux As Long
        aux = Convert.ToInt64(TextBox1.Text)

        If aux < 0 Then
            aux = 0
        End If

        TextBox1.Text = Convert.ToString(aux)

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Process.Start opens the PDF with the viewer associated in the shell, and a missing file
        ' lands in the Catch.
        Try
            ' Open instructions file
            Dim proc As Process = Process.Start(Application.StartupPath & "\" & "Hay game.pdf")
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " + ex.ToString, _
            "Error", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' End halts the program at once, without the normal form closing sequence.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Exit game
        End
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Start a new game
        NewGame()
    End Sub

    ''' <summary>
    ''' Copies indices 4 to 55 into 52 chart points 0 to 51 for storage, orders and cumulative cost.
    ''' OpenData and CloseData bracket the writes for each chart.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim objForm As New Chart
        Dim i As Long

        Try

            ' Open Chart form and fill with data from the game

            With objForm.Chart1
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For i = 4 To 55

                    .Value(0, i - 4) = Storage(i)

                Next
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            With objForm.Chart2
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For i = 4 To 55

                    .Value(0, i - 4) = Order(i)

                Next
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            With objForm.Chart3
                .OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 52)
                For i = 4 To 55

                    .Value(0, i - 4) = Balance(i)

                Next
                .CloseData(SoftwareFX.ChartFX.Lite.COD.Values)
            End With

            ' Balance is cumulative, so its last index is the year's total.
            objForm.Label1.Text = "Total Cost is $" & Balance(55).ToString.Trim

            objForm.Show()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " + ex.ToString, _
                "Error", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Try
            ' If game is over, show insights of game
            Dim proc As Process = Process.Start(Application.StartupPath & "\" & "Hay game insights.pdf")
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " + ex.ToString, _
            "Error", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click

        ' Show version number
        MessageBox.Show(Application.ProductVersion, "Version", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the options form closes, so the clamping below sees whatever values
    ''' WeekDelayHarvest and WeekDelayTransport hold after it closes.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim objForm As New Options

        objForm.ShowDialog()


        ' The delay times can't be neither negative nor bigger than the amount of weeks of the game

        If WeekDelayHarvest < 0 Then
            ' Clamping to 0 to 52 keeps delays within the game's length. Separately, the index
            ' checks in Button1_Click turn any delay longer than the elapsed weeks into zero
            ' arrivals.
            WeekDelayHarvest = 0
        End If
        If WeekDelayHarvest > 52 Then
            WeekDelayHarvest = 52
        End If
        Label2.Text = "Harvesting time: " & WeekDelayHarvest.ToString & " weeks"

        If WeekDelayTransport < 0 Then
            WeekDelayTransport = 0
        End If
        If WeekDelayTransport > 52 Then
            WeekDelayTransport = 52
        End If
        Label3.Text = "Transporting time: " & WeekDelayTransport.ToString & " weeks"
    End Sub

End Class
End Namespace
