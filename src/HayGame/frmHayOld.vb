' Runs a 52-week hay supply game on a Windows form, where each week's order is harvested,
' transported after two configurable delays, added to storage and used up by demand, and a cost is
' charged on the stock that is left. NewGame fills weeks 0-3 of the shared arrays and sets Week to
' 3. Each valid Button1 click advances Week by one and fills only that week's slot, reading
' earlier slots for the delayed amounts. UpdateDisplay then shows the current week. When Week
' reaches 55, the results menu is clicked in code and weeks 4-55 are charted on a new frmGraph.
Option Explicit On

Imports C1.Win.C1Chart
Imports System.Math
Imports System.IO

Namespace HayGame
Public Class frmHayOld
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Variables"

    ''' <summary>
    ''' The arrays are indexed by week: 0-3 are seed weeks and 4-55 are the 52 played weeks. Because
    ''' they are Shared, every instance of this form uses the same arrays, and only slots 0-3 are
    ''' re-seeded for a new game.
    ''' </summary>
    Private Shared Storage(56) As Integer
    Private Shared Transport(56) As Integer
    Private Shared Harvest(56) As Integer
    Private Shared Demand(56) As Integer
    Private Shared Order(56) As Integer
    Private Shared TransportingTime As Integer
    Private Shared HarvestingTime As Integer
    ''' <summary>
    ''' Cost per ton of stock, charged each week. The positive rate applies to storage above zero,
    ''' and the negative rate applies to a zero or negative balance.
    ''' </summary>
    Private Shared PositiveBalanceCost As Double
    Private Shared NegativeBalanceCost As Double
    Private Shared Balance(56) As Double
    ''' <summary>
    ''' Index of the last completed week. It is 3 before the first order and 55 at the end of the
    ''' year.
    ''' </summary>
    Private Shared Week As Integer
    ''' <summary>
    ''' Set only around the automatic results click at year end, so the graph form's button is also
    ''' clicked.
    ''' </summary>
    Public ShowResultsAndSaveGraph As Boolean = False
    ''' <summary>
    ''' Seeded from the clock ticks, reduced below Int32.MaxValue so CInt cannot overflow.
    ''' </summary>
    Private objRandom As Random = New System.Random(CInt(System.DateTime.Now.Ticks Mod System.Int32.MaxValue))

    ''' <summary>
    ''' Random.Next excludes its upper bound, so High + 1 makes High reachable. For example, (1, 4)
    ''' returns 1, 2, 3 or 4.
    ''' </summary>
    Public Function GetRandomNumber(Optional ByVal Low As Integer = 1, Optional ByVal High As Integer = 100) As Integer
        Return objRandom.Next(Low, High + 1)
    End Function

#End Region

    Private Sub frmHayOld_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Height = 620
        Me.Width = 890

        Call NewGame()

    End Sub

    ''' <summary>
    ''' Resets the seed weeks, costs and controls, then loads random pictures and refreshes the
    ''' display. Slots after week 3 keep old values, but each is overwritten before it is read.
    ''' </summary>
    Private Sub NewGame()

        ' Setup a new game by assigning values to variables

        Dim RandomNumber As Integer
        Dim Path As String = My.Application.Info.DirectoryPath

        ' Seed weeks give the delayed lookups something to read. With both delays at 2, week 5
        ' transports Harvest(3)=4 and stores Transport(3)=4.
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
        NegativeBalanceCost = 1.0

        ' Week 3 is the last seed week, so the first order writes week 4 and the title shows week
        ' 0.
        Week = 3
        Button1.Enabled = True
        ' Results and insights stay unavailable until the year is finished.
        MenuItem5.Enabled = False
        MenuItem8.Enabled = False
        Label4.ForeColor = Color.Black

        ' Starts the order at 4, which matches the opening demand.
        TextBox1.Text = "4"

        ' If a picture file is missing, Image.FromFile throws, the error is shown, and
        ' UpdateDisplay is skipped for this call.
        Try
            'Choose random pictures and display them

            RandomNumber = GetRandomNumber(1, 4)
            PictureBox1.Image = Image.FromFile(Path & "/Hay harvesting " & RandomNumber.ToString.Trim & ".jpg")

            RandomNumber = GetRandomNumber(1, 4)
            PictureBox2.Image = Image.FromFile(Path & "/Hay transporting " & RandomNumber.ToString.Trim & ".jpg")

            RandomNumber = GetRandomNumber(1, 2)
            PictureBox3.Image = Image.FromFile(Path & "/Hay storage " & RandomNumber.ToString.Trim & ".jpg")

            RandomNumber = GetRandomNumber(1, 8)
            PictureBox4.Image = Image.FromFile(Path & "/Hay feeding " & RandomNumber.ToString.Trim & ".jpg")

            'Update the information displayed on the screen

            Call UpdateDisplay()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub UpdateDisplay()
        ' Refresh all information on the screen

        Dim Path As String = My.Application.Info.DirectoryPath
        ' The pause shortens as the year goes on: 142 ms at week 4 and 40 ms at week 55. It is
        ' applied once per arrow, six times in total.
        Dim sleepTime As Integer = 150 - (Week * 2)

        Try
            ' Each arrow swaps to its alternate image, is repainted, waits, then returns to its
            ' normal image. This blocks the UI thread for about six pauses.
            If Animation Then
                'PictureBoxes will change between 2 pictures to show animation effect
                PictureBox11.Image = Image.FromFile(Path & "/arrw02_11b2.gif")
                PictureBox11.Refresh()
                Threading.Thread.Sleep(sleepTime)
                PictureBox11.Image = Image.FromFile(Path & "/arrw02_11b.gif")
                PictureBox11.Refresh()

                PictureBox7.Image = Image.FromFile(Path & "/arrw02_21b2.gif")
                PictureBox7.Refresh()
                Threading.Thread.Sleep(sleepTime)
                PictureBox7.Image = Image.FromFile(Path & "/arrw02_21b.gif")
                PictureBox7.Refresh()

                PictureBox9.Image = Image.FromFile(Path & "/arrw02_01b2.gif")
                PictureBox9.Refresh()
                Threading.Thread.Sleep(sleepTime)
                PictureBox9.Image = Image.FromFile(Path & "/arrw02_01b.gif")
                PictureBox9.Refresh()

                PictureBox10.Image = Image.FromFile(Path & "/arrw02_01b2.gif")
                PictureBox10.Refresh()
                Threading.Thread.Sleep(sleepTime)
                PictureBox10.Image = Image.FromFile(Path & "/arrw02_01b.gif")
                PictureBox10.Refresh()

                PictureBox8.Image = Image.FromFile(Path & "/arrw02_31b2.gif")
                PictureBox8.Refresh()
                Threading.Thread.Sleep(sleepTime)
                PictureBox8.Image = Image.FromFile(Path & "/arrw02_31b.gif")
                PictureBox8.Refresh()

                PictureBox6.Image = Image.FromFile(Path & "/arrw02_11b2.gif")
                PictureBox6.Refresh()
                Threading.Thread.Sleep(sleepTime)
                PictureBox6.Image = Image.FromFile(Path & "/arrw02_11b.gif")
                PictureBox6.Refresh()
            End If

            'Update the information of the form

            Me.Text = "Hay Game - Week: " & Convert.ToString(Week - 3).Trim & " of 52"
            Me.Refresh()
            ' Week - 3 converts the array index to the played week, so index 4 is shown as week 1.
            Label1.Text = "Week: " & Convert.ToString(Week - 3).Trim & " of 52"

            Label4.Text = "Storage: " & Convert.ToString(Storage(Week)).Trim & " tons"
            Label4.Refresh()

            Label5.Text = "Demand: " & Convert.ToString(Demand(Week)).Trim & " tons/wk"
            Label5.Refresh()

            ' Balance is the running total of costs from the first played week, not the cost of
            ' this week alone.
            CurrentBalanceText.Text = "Current cost: $" & Convert.ToString(Balance(Week)).Trim
            CurrentBalanceText.Refresh()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Advances the game by one week for a valid order. Invalid input resets the box to 0 and
    ''' returns without changing any state.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Calculate everything when player place order
        Dim _Order As Integer

        Try
            'Check orders
            If Not Integer.TryParse(TextBox1.Text, _Order) Then
                ' Non-numeric text is rejected before the CType conversions below, which would
                ' otherwise throw.
                TextBox1.Text = "0"
                Exit Sub
            End If

            If (CType(TextBox1.Text, Integer) < 0) Then
                TextBox1.Text = "0"
                Exit Sub
            End If

            ' Orders are capped at 1000, so any accepted order is between 0 and 1000.
            If (CType(TextBox1.Text, Integer) > 1000) Then
                MessageBox.Show("I don't believe you need this many rounds of hay!", "Hay Game", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextBox1.Text = "0"
                Exit Sub
            End If

            ' New Game is disabled once play starts and enabled again only at year end.
            MenuItem4.Enabled = False

            ' The new week's slot is written below from earlier slots only.
            Week = (Week + 1)

            'Demand changes after the opening weeks
            If Week >= 8 Then
                If RandomDemand Then
                    ' Demand stays at 4 for played weeks 1-4, then from index 8 it is 8, or a
                    ' random value from 1 to 10 when RandomDemand is set.
                    Demand(Week) = GetRandomNumber(1, 10)
                Else
                    Demand(Week) = 8
                End If
            Else
                Demand(Week) = 4
            End If

            'Set order/harvest
            Order(Week) = TextBox1.Text
            ' The order is harvested in the same week. The two delays below postpone its arrival
            ' in storage by WeekDelayHarvest + WeekDelayTransport weeks. With 2 and 2, an order at
            ' week 4 reaches storage at week 8.
            Harvest(Week) = Order(Week)

            'Transport
            If Week - WeekDelayHarvest >= 0 Then
                'Transport = Orders made WeekDelayHarvest weeks prior
                Transport(Week) = Harvest(Week - WeekDelayHarvest)
            Else
                'Transport = 0
                Transport(Week) = 0
            End If

            ' Determine new inventory on hand
            If Week - WeekDelayTransport >= 0 Then
                ' Storage can go negative, which represents unmet demand carried forward. For
                ' example, 12 + 4 - 8 gives 8 tons.
                Storage(Week) = Storage(Week - 1) + Transport(Week - WeekDelayTransport) - Demand(Week)
            Else
                ' Reached only when WeekDelayTransport is larger than Week: nothing arrives.
                Storage(Week) = Storage(Week - 1) - Demand(Week)
            End If

            ' Determine balance
            If Storage(Week) > 0 Then
                Label4.ForeColor = Color.Black
                ' The cost adds the absolute tonnage times the rate. Storage of 12 adds 6.0 at
                ' 0.5, and storage of -3 adds 3.0 at 1.0. A storage of exactly 0 adds nothing but
                ' still turns the label red.
                Balance(Week) = Balance(Week - 1) + Abs(Storage(Week)) * PositiveBalanceCost
            Else
                Label4.ForeColor = Color.Red
                Balance(Week) = Balance(Week - 1) + Abs(Storage(Week)) * NegativeBalanceCost
            End If

            Call UpdateDisplay()

            ' Index 55 is the 52nd played week. Disabling Button1 stops Week from going past the
            ' array bound of 56.
            If Week >= 55 Then
                MessageBox.Show("You have reached the end of the year. Congratulations!", "End", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Button1.Enabled = False
                MenuItem5.Enabled = True
                MenuItem4.Enabled = True
                MenuItem8.Enabled = True

                ' The flag is raised only for the duration of the synchronous PerformClick, so a
                ' later manual results click does not trigger the graph button.
                ShowResultsAndSaveGraph = True
                MenuItem5.PerformClick()
                ShowResultsAndSaveGraph = False
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces a negative number with 0. Convert.ToInt64 raises FormatException for non-numeric
    ''' text, and there is no Try block here.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Prevent the player from entering a negative order
        Dim Number As Int64

        Number = Convert.ToInt64(TextBox1.Text)

        If Number < 0 Then
            Number = 0
        End If

        TextBox1.Text = Convert.ToString(Number)

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        'Show the PDF about how to play

        Try
            ' The guide opens with the system's default handler for PDF files. If the file is
            ' absent, nothing happens.
            If File.Exists(My.Application.Info.DirectoryPath & "/Hay game.pdf") Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "/Hay game.pdf")
            End If
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' End stops the application immediately without closing the forms in the normal way.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        End
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Call NewGame()
    End Sub

    ''' <summary>
    ''' Fills four charts on a new frmGraph from weeks 4-55 (storage, order, cumulative cost and
    ''' demand), showing them as weeks 1-52 on the X axis.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        'Show the result form
        ' Display results

        Dim objGraphForm As frmGraph = New frmGraph
        Dim serCol As C1.Win.C1Chart.ChartDataSeriesCollection
        Dim ser As C1.Win.C1Chart.ChartDataSeries
        Dim i As Integer

        Try

            ' Each chart's first group is cleared and given a single new series, so the charts
            ' show only this game.
            serCol = objGraphForm.C1Chart1.ChartGroups(0).ChartData.SeriesList
            serCol.Clear()
            ser = serCol.AddNewSeries()

            ser.PointData.Length = 52
            ' i - 4 is the point index (0-51), and i - 3 is the displayed week. For example, array
            ' index 4 is plotted as point 0 at week 1.
            For i = 4 To 52 + 3
                ser.X(i - 4) = i - 3
                ser.Y(i - 4) = Storage(i)
            Next i

            serCol = objGraphForm.C1Chart2.ChartGroups(0).ChartData.SeriesList
            serCol.Clear()
            ser = serCol.AddNewSeries

            ser.PointData.Length = 52
            For i = 4 To 52 + 3
                ser.X(i - 4) = i - 3
                ser.Y(i - 4) = Order(i)
            Next i

            serCol = objGraphForm.C1Chart3.ChartGroups(0).ChartData.SeriesList
            serCol.Clear()
            ser = serCol.AddNewSeries

            ser.PointData.Length = 52
            For i = 4 To 52 + 3
                ser.X(i - 4) = i - 3
                ser.Y(i - 4) = Balance(i)
            Next i

            serCol = objGraphForm.C1Chart4.ChartGroups(0).ChartData.SeriesList
            serCol.Clear()
            ser = serCol.AddNewSeries()

            ser.PointData.Length = 52
            For i = 4 To 52 + 3
                ser.X(i - 4) = i - 3
                ser.Y(i - 4) = Demand(i)
            Next i

            ' Balance(55) is the cumulative cost at the end of week 52, which is the total for the
            ' year.
            objGraphForm.KryptonLabel1.Text = "Total Cost is $" & Balance(55).ToString.Trim
            objGraphForm.Show()

            If ShowResultsAndSaveGraph Then
                ' DoEvents lets the newly shown graph form process pending messages before its
                ' button is clicked in code.
                Application.DoEvents()

                objGraphForm.KryptonButton1.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        'Show the insights PDF about how to play
        Try
            If File.Exists(My.Application.Info.DirectoryPath & "/Hay game insights.pdf") Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "/Hay game insights.pdf")
            End If
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' Shown modally, so the game waits until the About form is closed.
        Dim objAboutForm As frmAbout = New frmAbout

        objAboutForm.ShowDialog()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        'Delay harvest / Transport Week
        Dim objOptionsForm As frmOptions = New frmOptions

        ' The options dialog is modal, so the delay values are read and clamped only after it
        ' closes.
        objOptionsForm.ShowDialog()

        ' Both delays are kept between 0 and 52. A delay larger than the current week makes the
        ' transport or storage lookup fall back to zero arrivals.
        If WeekDelayHarvest < 0 Then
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
