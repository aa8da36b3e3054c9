Imports System.Drawing.Imaging

''' <summary>
''' xUnit builds a new instance for each test, so the field below starts a fresh main window every
''' time and Dispose closes it; Game.Start also puts back the shared settings in Code that some
''' tests change, which is why the assembly turns off parallel runs.
''' </summary>
Public Class GameTests
    Implements IDisposable

    Private ReadOnly Hay As HayGame.frmHay = Game.Start()

    Public Sub Dispose() Implements IDisposable.Dispose
        Hay.Dispose()
    End Sub

    <Fact>
    Public Sub StartsAtWeekZeroWithTwelveTonsStored()
        Assert.Equal("Week: 0 of 52", Hay.Label1.Text)
        Assert.Equal("Storage: 12 tons", Hay.Label4.Text)
        Assert.Equal("Demand: 4 tons/wk", Hay.Label5.Text)
        Assert.Equal("Current cost: $0", Hay.CurrentBalanceText.Text)
    End Sub

    <Fact>
    Public Sub OrderPlaysOneWeekAndAnimatesTheArrows()
        HayGame.Code.Animation = True
        ' The watcher answers any dialog the week brings and none is expected; the $6 is 12 tons
        ' held at half a dollar each.
        Using watcher As New DialogWatcher
            Game.Order(Hay, "4")
            Assert.Empty(watcher.Captions)
        End Using
        Assert.Equal("Week: 1 of 52", Hay.Label1.Text)
        Assert.Equal("Storage: 12 tons", Hay.Label4.Text)
        Assert.Equal("Current cost: $6", Hay.CurrentBalanceText.Text)
        ' The arrows end on the frames read from the program's folder.
        Assert.Equal(ImageFormat.Gif, Hay.PictureBox6.Image.RawFormat)
    End Sub

    ''' <summary>
    ''' A word or a negative number leaves 0 in the box with no warning, while 1001 stays and brings
    ''' one warning; in every row the week stays at 0.
    ''' </summary>
    <Theory>
    <InlineData("many", "0", False)>
    <InlineData("-5", "0", False)>
    <InlineData("1001", "1001", True)>
    Public Sub BadOrderPlaysNoWeek(ByVal typed As String, ByVal left As String, ByVal warned As Boolean)
        Using watcher As New DialogWatcher
            Game.Order(Hay, typed)
            Assert.Equal(If(warned, 1, 0), watcher.Captions.Count)
        End Using
        Assert.Equal(left, Hay.TextBox1.Text)
        Assert.Equal("Week: 0 of 52", Hay.Label1.Text)
    End Sub

    <Theory>
    <InlineData("0012", "12")>
    <InlineData("-7", "0")>
    <InlineData("lots", "0")>
    Public Sub LeavingTheOrderBoxNormalisesIt(ByVal typed As String, ByVal left As String)
        Hay.TextBox1.Text = typed
        ' OnLostFocus is protected, so reflection calls it to run the box's LostFocus handling
        ' without moving the focus.
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Hay.TextBox1, {EventArgs.Empty})
        Assert.Equal(left, Hay.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub OrderReachesStorageAfterBothDelaysAsDemandRisesInWeekFive()
        ' With Start's delays of 2 weeks harvesting and 2 transporting, the week-1 order reaches
        ' storage in week 5, when demand doubles: 12 + 10 − 8 = 14.
        Game.Order(Hay, "10")
        For week As Integer = 2 To 4
            Game.Order(Hay, "0")
            Assert.Equal("Storage: 12 tons", Hay.Label4.Text)
            Assert.Equal("Demand: 4 tons/wk", Hay.Label5.Text)
        Next
        Game.Order(Hay, "0")
        Assert.Equal("Storage: 14 tons", Hay.Label4.Text)
        Assert.Equal("Demand: 8 tons/wk", Hay.Label5.Text)
    End Sub

    <Fact>
    Public Sub TransportLongerThanThePlayedWeeksBringsNothingAndKeepsTheStock()
        ' Changed after the window started; nothing arrives in week 1, leaving 12 − 4 = 8 tons,
        ' and 8 × $0.5 = $4.
        HayGame.Code.WeekDelayTransport = 10
        Game.Order(Hay, "4")
        Assert.Equal("Storage: 8 tons", Hay.Label4.Text)
        Assert.Equal("Current cost: $4", Hay.CurrentBalanceText.Text)
    End Sub

    <Fact>
    Public Sub RandomDemandFromWeekFiveIsOneToTen()
        HayGame.Code.RandomDemand = True
        Dim demands As New Collections.Generic.List(Of Integer)
        For week As Integer = 1 To 30
            Game.Order(Hay, "8")
            ' Label5 reads "Demand: N tons/wk", so the second word is N; the Distinct check below
            ' rules out one constant value over the 26 weeks sampled.
            If week >= 5 Then demands.Add(CInt(Hay.Label5.Text.Split(" "c)(1)))
        Next
        Assert.All(demands, Sub(tons) Assert.InRange(tons, 1, 10))
        Assert.True(demands.Distinct().Count() > 1)
    End Sub

    <Fact>
    Public Sub CostIsHalfPerTonHeldAndOnePerTonShort()
        ' Weeks 1 to 4 each cost 12 × $0.5 = $6, and week 5's demand of 8 leaves 4 tons for $2
        ' more, giving $26; empty storage adds nothing, and −8 tons adds 8 × $1 for $34.
        For Each tons As String In {"0", "4", "0", "0", "0"}
            Game.Order(Hay, tons)
        Next
        Assert.Equal("Storage: 4 tons", Hay.Label4.Text)
        Assert.Equal("Current cost: $26", Hay.CurrentBalanceText.Text)
        Assert.Equal(Color.Black, Hay.Label4.ForeColor)
        Game.Order(Hay, "0")
        Assert.Equal("Storage: 0 tons", Hay.Label4.Text)
        Assert.Equal("Current cost: $26", Hay.CurrentBalanceText.Text)
        Assert.Equal(Color.Red, Hay.Label4.ForeColor)
        Game.Order(Hay, "0")
        Assert.Equal("Storage: -8 tons", Hay.Label4.Text)
        Assert.Equal("Current cost: $34", Hay.CurrentBalanceText.Text)
    End Sub

    <Fact>
    Public Sub NewGameIsOffFromTheFirstOrder()
        Hay.TextBox1.Text = "9"
        ' Before any order, New Game resets the box to 4 tons; after one order the item is
        ' disabled, and PerformClick on a disabled item raises no Click, so week 1 stands.
        Hay.NewGameToolStripMenuItem.PerformClick()
        Assert.Equal("4", Hay.TextBox1.Text)
        Game.Order(Hay, "4")
        Assert.False(Hay.NewGameToolStripMenuItem.Enabled)
        Hay.NewGameToolStripMenuItem.PerformClick()
        Assert.Equal("Week: 1 of 52", Hay.Label1.Text)
    End Sub

    <Fact>
    Public Sub OptionsAreStoredOnOkAndTheDelaysShownClamped()
        ' The answer runs while the options dialog is modal: OK stores 60 and −3, and the main
        ' window shows them clamped to 52 and 0.
        Using New DialogWatcher(Sub(dialog)
                                    With CType(dialog, HayGame.frmOptions)
                                        .TextBox1.Text = "60"
                                        .TextBox2.Text = "-3"
                                        .CheckBox1.Checked = True
                                        .KryptonButton1.PerformClick()
                                    End With
                                End Sub)
            Hay.OptionsToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Harvesting time: 52 weeks", Hay.Label2.Text)
        Assert.Equal("Transporting time: 0 weeks", Hay.Label3.Text)
        Assert.True(HayGame.Code.RandomDemand)

        ' Cancel stores nothing, so Code still holds the clamped 52 rather than 5.
        Using New DialogWatcher(Sub(dialog)
                                    With CType(dialog, HayGame.frmOptions)
                                        .TextBox1.Text = "5"
                                        .KryptonButton2.PerformClick()
                                    End With
                                End Sub)
            Hay.OptionsToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(52, HayGame.Code.WeekDelayHarvest)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Closing a form shown with Show disposes it, which IsDisposed confirms.
        Hay.ExitToolStripMenuItem.PerformClick()
        Assert.True(Hay.IsDisposed)
    End Sub

End Class
