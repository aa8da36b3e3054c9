' Runs a 52-week hay supply game on one form. Each click of KryptonButton1 moves Week on by one,
' records the order typed into TextBox1 as that week's harvest, passes earlier harvests through
' the harvest and transport delays into storage, subtracts demand and adds a holding or shortage
' cost to a running balance. The shared arrays are indexed by Week: indexes 0 to 3 hold history
' seeded by NewGame, and indexes 4 to 55 hold the played weeks, shown to the user as 1 to 52.
' UpdateDisplay redraws the labels and arrows from the current index after every change. When
' index 55 is reached, the results handler charts storage, orders, cost and demand on a frmGraph
' and also clicks that form's button.
Imports WebUpdate

Namespace HayGame
Public Class frmHay

    ''' <summary>
    ''' Set to True only around the automatic call at the end of the year, so
    ''' ResultsToolStripMenuItem_Click also clicks the graph form's button. A click on the menu by
    ''' the user leaves it False.
    ''' </summary>
    Public ShowResultsAndSaveGraph As Boolean = False
    ''' <summary>
    ''' Ticks are reduced modulo Integer.MaxValue so that CInt cannot overflow when it builds the
    ''' seed.
    ''' </summary>
    Dim objRandom As New Random(CInt(DateTime.Now.Ticks Mod Integer.MaxValue))
    ''' <summary>
    ''' The arrays are Shared, so every instance of the form reads and writes the same game state. A
    ''' bound of 56 gives indexes 0 to 56, and the game reads indexes 0 to 55.
    ''' </summary>
    Private Shared Storage(56) As Integer
    Private Shared Transport(56) As Integer
    Private Shared Harvest(56) As Integer
    Private Shared Demand(56) As Integer
    Private Shared Order(56) As Integer
    Private Shared Balance(56) As Double
    Private Shared TransportingTime As Integer
    Private Shared HarvestingTime As Integer
    ''' <summary>
    ''' Cost per ton of positive stock in a week. NegativeBalanceCost is charged per ton of
    ''' shortfall, which is any storage of zero or below.
    ''' </summary>
    Private Shared PositiveBalanceCost As Double
    Private Shared NegativeBalanceCost As Double
    ''' <summary>
    ''' Array index of the current week. The displayed week is Week minus 3.
    ''' </summary>
    Private Shared Week As Integer

    ''' <summary>
    ''' Because of the +1 passed to Next, both bounds are inclusive, so GetRandomNumber(1, 6)
    ''' returns 1 to 6.
    ''' </summary>
    Public Function GetRandomNumber(Optional ByVal Low As Integer = 1, Optional ByVal High As Integer = 100) As Integer
        'generate random number between low and high bounds fof interger data type
        '//NOTE: High range excludes the value itself,to include use (high+1),use "Return objRandom.Net(1,11)" to generate numbers between range 1-10)
        Return objRandom.Next(Low, High + 1)
    End Function

    ''' <summary>
    ''' Resets the game to index 3 with seeded history and re-enables the advance button. It locks
    ''' the results and insights menus until the year ends, sets the order box to 4 and picks a
    ''' random photo for each picture box before redrawing.
    ''' </summary>
    Private Sub NewGame()

        'Restore application to new game status

        'Get the app's installation directory
        Dim DirectoryPath As String
        DirectoryPath = My.Application.Info.DirectoryPath

        'Initialise values
        Storage(0) = 12 : Storage(1) = 12 : Storage(2) = 12 : Storage(3) = 12
        ' Indexes 0 to 3 act as steady history: 4 tons ordered, harvested, transported and
        ' demanded each week, with 12 tons stored. This lets delayed lookbacks from the first
        ' played weeks find values.
        Transport(0) = 4 : Transport(1) = 4 : Transport(2) = 4 : Transport(3) = 4
        Harvest(0) = 4 : Harvest(1) = 4 : Harvest(2) = 4 : Harvest(3) = 4
        Demand(0) = 4 : Demand(1) = 4 : Demand(2) = 4 : Demand(3) = 4
        Order(0) = 4 : Order(1) = 4 : Order(2) = 4 : Order(3) = 4
        TransportingTime = 2
        HarvestingTime = 2
        PositiveBalanceCost = 0.5
        NegativeBalanceCost = 1
        ' Starting at index 3 makes the first click land on index 4, which is shown as week 1.
        Week = 3

        'Enable and disable menu items so that right options are available to user
        KryptonButton1.Enabled = True
        ResultsToolStripMenuItem.Enabled = False
        InsightsToolStripMenuItem.Enabled = False

        'Reset labels
        Label4.ForeColor = Color.Black

        'Reset controls
        TextBox1.Text = "4"

        Try

            'Pick photos randomly
            Dim PhotoNumber As Integer

            'Load pictureboxes
            PhotoNumber = GetRandomNumber(1, 6)
            ' When the randomly chosen file is absent, the picture box keeps whatever image it
            ' already had. A failure while loading is caught below and shown in a message box.
            If IO.File.Exists(DirectoryPath & "/Hay harvesting " & PhotoNumber.ToString.Trim & ".jpg") Then
                PictureBox1.Image = Image.FromFile(DirectoryPath & "/Hay harvesting " & PhotoNumber.ToString.Trim & ".jpg")
            End If

            PhotoNumber = GetRandomNumber(1, 8)
            If IO.File.Exists(DirectoryPath & "/Hay transporting " & PhotoNumber.ToString.Trim & ".jpg") Then
                PictureBox2.Image = Image.FromFile(DirectoryPath & "/Hay transporting " & PhotoNumber.ToString.Trim & ".jpg")
            End If

            PhotoNumber = GetRandomNumber(1, 6)
            If IO.File.Exists(DirectoryPath & "/Hay storage " & PhotoNumber.ToString.Trim & ".jpg") Then
                PictureBox3.Image = Image.FromFile(DirectoryPath & "/Hay storage " & PhotoNumber.ToString.Trim & ".jpg")
            End If

            PhotoNumber = GetRandomNumber(1, 8)
            If IO.File.Exists(DirectoryPath & "/Hay feeding " & PhotoNumber.ToString.Trim & ".jpg") Then
                PictureBox4.Image = Image.FromFile(DirectoryPath & "/Hay feeding " & PhotoNumber.ToString.Trim & ".jpg")
            End If

            PhotoNumber = GetRandomNumber(1, 4)
            If IO.File.Exists(DirectoryPath & "/Burning money " & PhotoNumber.ToString.Trim & ".png") Then
                PictureBox12.Image = Image.FromFile(DirectoryPath & "/Burning money " & PhotoNumber.ToString.Trim & ".png")
            End If

            ' Draws index 3, so the opening screen shows week 0 with the seeded storage and
            ' demand.
            UpdateDisplay()

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Reads only Week and the shared arrays, so callers must update them first. NewGame calls it,
    ''' and so does each week step.
    ''' </summary>
    Private Sub UpdateDisplay()

        'Update controls

        'Get the app's installation directory
        Dim DirectoryPath As String
        Dim Delay As Integer
        DirectoryPath = My.Application.Info.DirectoryPath
        ' The pause per arrow frame shrinks as the year goes on: 150 - 3*2 = 144 ms at index 3,
        ' and 40 ms at index 55. With six sleeps per update, this blocks the form's thread for up
        ' to 864 ms per call.
        Delay = 150 - (Week * 2)

        Try

            ' Each arrow is flashed in a fixed sequence: the highlighted image is swapped in, the
            ' box is repainted, the thread sleeps, and then the plain image is restored.
            If Animation = True Then

                'Animate arrows
                PictureBox11.Image = Image.FromFile(DirectoryPath & "/arrw02_11b2.gif") : PictureBox11.Refresh() : Threading.Thread.Sleep(Delay)
                PictureBox11.Image = Image.FromFile(DirectoryPath & "/arrw02_11b.gif") : PictureBox11.Refresh()
                PictureBox7.Image = Image.FromFile(DirectoryPath & "/arrw02_21b2.gif") : PictureBox7.Refresh() : Threading.Thread.Sleep(Delay)
                PictureBox7.Image = Image.FromFile(DirectoryPath & "/arrw02_21b.gif") : PictureBox7.Refresh()
                PictureBox9.Image = Image.FromFile(DirectoryPath & "/arrw02_01b2.gif") : PictureBox9.Refresh() : Threading.Thread.Sleep(Delay)
                PictureBox9.Image = Image.FromFile(DirectoryPath & "/arrw02_01b.gif") : PictureBox9.Refresh()
                PictureBox10.Image = Image.FromFile(DirectoryPath & "/arrw02_01b2.gif") : PictureBox10.Refresh() : Threading.Thread.Sleep(Delay)
                PictureBox10.Image = Image.FromFile(DirectoryPath & "/arrw02_01b.gif") : PictureBox10.Refresh()
                PictureBox8.Image = Image.FromFile(DirectoryPath & "/arrw02_31b2.gif") : PictureBox8.Refresh() : Threading.Thread.Sleep(Delay)
                PictureBox8.Image = Image.FromFile(DirectoryPath & "/arrw02_31b.gif") : PictureBox8.Refresh()
                PictureBox6.Image = Image.FromFile(DirectoryPath & "/arrw02_11b2.gif") : PictureBox6.Refresh() : Threading.Thread.Sleep(Delay)
                PictureBox6.Image = Image.FromFile(DirectoryPath & "/arrw02_11b.gif") : PictureBox6.Refresh()

            End If

            'Update form title
            Me.Text = "Hay Game - Week: " & Convert.ToString(Week - 3).Trim & " of 52"
            Me.Refresh()

            'Update labels
            Label1.Text = "Week: " & Convert.ToString(Week - 3).Trim & " of 52"

            ' Refresh repaints the label at once rather than waiting for the message loop, which
            ' cannot run while this handler is still executing.
            With Label4
                .Text = "Storage: " & Convert.ToString(Storage(Week)).Trim & " tons"
                .Refresh()
            End With

            With Label5
                .Text = "Demand: " & Convert.ToString(Demand(Week)).Trim & " tons/wk"
                .Refresh()
            End With

            'Update balance
            With CurrentBalanceText
                ' Balance holds the cumulative cost through this week, not the cost of this week
                ' alone.
                .Text = "Current cost: $" & Convert.ToString(Balance(Week)).Trim
                .Refresh()
            End With

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sizes the window, builds a new game, shows the form and then checks for a newer version.
    ''' </summary>
    Private Sub frmHay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialise and load application

        'Set form height width
        Me.Height = 620
        Me.Width = 890

        'New game
        NewGame()

        'Defer loading of controls
        Me.Show()
        ' Show followed by DoEvents lets the form paint before the update check, which runs on
        ' this same thread and would otherwise hold up painting.
        Application.DoEvents()

        'Check for updates
        Dim webup As New clsWebUpdate
        webup.url = "https://updates.example/download/"              'directory on webserver for update files
        webup.updatefile = "update.txt"                             'update file to check for 
        webup.setupfilename = "hg_setup.zip"
        webup.appname = "hg"                                        'appname to check inside update file for 
        webup.appdescription = "Hay Game"                           'appdescription that will be displayed to users (optional) 
        webup.appmajor = My.Application.Info.Version.Major
        webup.appminor = My.Application.Info.Version.Minor
        webup.appbuild = My.Application.Info.Version.Build
        webup.apprevision = My.Application.Info.Version.Revision
        ' With downloading, saving and installing all switched off, the check only reports whether
        ' a newer version exists.
        webup.downloadit = False                                    'do you want to download the setup file if found? 
        webup.savedownloadedfile = False                            'do you want to save the downloaded setup file? 
        webup.installit = False                                     'do you want to unzip the setup file? 
        webup.runfilename = "hg_setup.exe"                          'setup file to run within the zip file 
        If webup.CheckUpdate = True Then
            Dim UpdateMessage As String = String.Empty
            ' An optional message from the update server is appended after a blank line.
            If webup.webmessage.Length > 0 Then
                UpdateMessage = Environment.NewLine & Environment.NewLine & webup.webmessage
            End If
            MessageBox.Show("A newer version is available for download in File/About/Update" & UpdateMessage, "Update Hay Game", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        webup = Nothing

    End Sub

    ''' <summary>
    ''' Advances the game one week. Invalid input returns before Week changes, so a rejected click
    ''' does not use up a week.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click

        'New week has started

        Try

            Dim Result As Integer

            'Check if entry is numeric
            If Integer.TryParse(TextBox1.Text, Result) = False Then
                ' A non-numeric entry, including one too large for Integer, is replaced by 0 and
                ' the week is not advanced. A following click would then order 0.
                TextBox1.Text = "0"
                Exit Sub
            End If

            'Check if entry is not less than zero
            If CInt(TextBox1.Text) < 0 Then
                TextBox1.Text = "0"
                Exit Sub
            End If

            'Check if entry is not more than 1000
            If CInt(TextBox1.Text) > 1000 Then
                ' A value over 1000 is left in the box so the user can edit it, and the week is
                ' not advanced.
                MessageBox.Show("I don't believe you need this many rounds of hay!", "Hay Game", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            'Disable menu items
            NewGameToolStripMenuItem.Enabled = False

            'Move time forward
            Week += 1

            'Set random demand
            If Week >= 8 Then

                ' From index 8, shown as week 5, demand changes from 4 to either a fixed 8 or,
                ' when RandomDemand is set, a random value from 1 to 10 inclusive.
                If RandomDemand Then
                    Demand(Week) = GetRandomNumber(1, 10)
                Else
                    Demand(Week) = 8
                End If

            Else

                Demand(Week) = 4

            End If

            'Update arrays
            Order(Week) = CInt(TextBox1.Text)
            ' Harvest starts in the same week the order is placed. An order reaches storage after
            ' the sum of both delays, because storage reads a transport value that was itself read
            ' from an earlier harvest.
            Harvest(Week) = Order(Week)

            ' Example with both delays at 2: at index 4, Transport(4) = Harvest(2) = 4, and
            ' Storage(4) = Storage(3) + Transport(2) - Demand(4) = 12 + 4 - 4 = 12. A delay of 0
            ' passes this week's value straight through.
            If Week - WeekDelayHarvest >= 0 Then
                Transport(Week) = Harvest(Week - WeekDelayHarvest)
            Else
                Transport(Week) = 0
            End If

            ' Same guard for storage: when the lookback falls before week 0, nothing arrives and
            ' the stock carries over less this week's demand.
            If Week - WeekDelayTransport >= 0 Then
                Storage(Week) = Storage(Week - 1) + Transport(Week - WeekDelayTransport) - Demand(Week)
            Else
                Storage(Week) = Storage(Week - 1) - Demand(Week)
            End If

            'Update balance
            If Storage(Week) > 0 Then
                ' Stock of exactly zero falls into the shortage branch and turns the label red,
                ' but it adds no cost.
                Label4.ForeColor = Color.Black
                ' Stock of 12 tons adds 12 × 0.5 = 6 to the running cost. A stock of -3 goes to
                ' the other branch, where Math.Abs makes it add 3 × 1 = 3.
                Balance(Week) = Balance(Week - 1) + (Math.Abs(Storage(Week)) * PositiveBalanceCost)
            Else
                Label4.ForeColor = Color.Red
                Balance(Week) = Balance(Week - 1) + (Math.Abs(Storage(Week)) * NegativeBalanceCost)
            End If

            'Update display
            UpdateDisplay()

            ' Index 55 is shown as week 52. It is the last index the charts read.
            If Week >= 55 Then

                MessageBox.Show("You have reached the end of the year. Congratulations!", "The End", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                KryptonButton1.Enabled = False
                ' The results item is enabled before the PerformClick below because a disabled
                ' ToolStripItem ignores PerformClick.
                ResultsToolStripMenuItem.Enabled = True
                NewGameToolStripMenuItem.Enabled = True
                InsightsToolStripMenuItem.Enabled = True

                'Show results and save graph
                ShowResultsAndSaveGraph = True
                ' Runs the results handler synchronously with the flag set, then clears the flag
                ' so later clicks by the user only show the charts.
                ResultsToolStripMenuItem.PerformClick()
                ShowResultsAndSaveGraph = False

            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Normalises the order box when it loses focus: text that is not a Long, or is negative,
    ''' becomes 0. Values beyond Integer range pass here and are turned into 0 by the click handler.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus

        'Make sure it doesn't have an empty value
        Dim Quantity As Long
        If Not Long.TryParse(TextBox1.Text, Quantity) Then
            Quantity = 0
        End If
        If Quantity < 0 Then
            Quantity = 0
        End If
        TextBox1.Text = Convert.ToString(Quantity)

    End Sub

    Private Sub InstructionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstructionsToolStripMenuItem.Click

        'View instructions

        Try

            ' Desktop.Open is called only when the PDF exists. Otherwise the user is told which
            ' file was not found.
            If IO.File.Exists(My.Application.Info.DirectoryPath & "/Hay game instructions.pdf") Then
                Desktop.Open(My.Application.Info.DirectoryPath & "/Hay game instructions.pdf")
            Else
                MessageBox.Show("The file 'Hay Game Instructions.PDF' was not found", "File not found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub NewGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGameToolStripMenuItem.Click

        ' Restarts without asking. NewGame resets Week to index 3, and each later index is
        ' recomputed as the new game reaches it.
        NewGame()

    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click

        'Options
        Dim frmOptions1 As New frmOptions
        ' The dialog may change WeekDelayHarvest and WeekDelayTransport. They are clamped
        ' afterwards to 0 to 52, so Week minus a delay never exceeds the current index, and the
        ' guards in the click handler cover lookbacks before index 0.
        frmOptions1.ShowDialog()

        'Update labels
        If WeekDelayHarvest < 0 Then WeekDelayHarvest = 0
        If WeekDelayHarvest > 52 Then WeekDelayHarvest = 52
        Label2.Text = "Harvesting time: " & WeekDelayHarvest.ToString & " weeks"

        If WeekDelayTransport < 0 Then WeekDelayTransport = 0
        If WeekDelayTransport > 52 Then WeekDelayTransport = 52
        Label3.Text = "Transporting time: " & WeekDelayTransport.ToString & " weeks"

    End Sub

    ''' <summary>
    ''' Builds four charts from indexes 4 to 55 of the shared arrays, so it expects a finished year.
    ''' NewGame disables this item, and the week handler enables it only at index 55.
    ''' </summary>
    Private Sub ResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultsToolStripMenuItem.Click

        'Show results

        Dim frmGraph1 As New frmGraph

        Try

            Dim i As Integer

            'Show results (chart 1)
            With frmGraph1
                With .C1Chart1.ChartGroups(0).ChartData.SeriesList
                    .Clear()
                    With .AddNewSeries
                        .PointData.Length = 52
                        ' Index i maps to point i - 4 (0 to 51) and to displayed week i - 3 (1 to
                        ' 52), which matches the 52 points allocated.
                        For i = 4 To 55
                            .X(i - 4) = (i - 3)
                            .Y(i - 4) = Storage(i)
                        Next
                    End With
                End With
            End With

            'Show results (chart 2)
            With frmGraph1
                With .C1Chart2.ChartGroups(0).ChartData.SeriesList
                    .Clear()
                    With .AddNewSeries
                        .PointData.Length = 52
                        For i = 4 To 55
                            .X(i - 4) = (i - 3)
                            .Y(i - 4) = Order(i)
                        Next
                    End With
                End With
            End With

            'Show results (chart 3)
            With frmGraph1
                With .C1Chart3.ChartGroups(0).ChartData.SeriesList
                    .Clear()
                    With .AddNewSeries
                        .PointData.Length = 52
                        For i = 4 To 55
                            .X(i - 4) = (i - 3)
                            .Y(i - 4) = Balance(i)
                        Next
                    End With
                End With
            End With

            'Show results (chart 4)
            With frmGraph1
                With .C1Chart4.ChartGroups(0).ChartData.SeriesList
                    .Clear()
                    With .AddNewSeries
                        .PointData.Length = 52
                        For i = 4 To 55
                            .X(i - 4) = (i - 3)
                            .Y(i - 4) = Demand(i)
                        Next
                    End With
                End With
            End With

            ' The total shown is the cumulative balance at index 55, the final week.
            frmGraph1.KryptonLabel1.Text = "Total Cost is $" & Balance(55).ToString.Trim
            frmGraph1.Show()

            ' DoEvents lets the newly shown graph form lay out and paint before its button is
            ' clicked from code.
            If ShowResultsAndSaveGraph Then
                System.Windows.Forms.Application.DoEvents()
                frmGraph1.KryptonButton1.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub InsightsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsightsToolStripMenuItem.Click

        'View insights 

        Try

            If IO.File.Exists(My.Application.Info.DirectoryPath & "/Hay game insights.pdf") Then
                Desktop.Open(My.Application.Info.DirectoryPath & "/Hay game insights.pdf")
            Else
                MessageBox.Show("The file 'Hay Game Insights.PDF' was not found", "File not found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        'About Hay Game
        Dim frmAbout1 As New frmAbout
        frmAbout1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Disposing the main form closes it.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        'Close application
        Me.Dispose()

    End Sub

End Class
End Namespace
