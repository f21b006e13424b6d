''' <summary>
''' Each form opened as the main window opens it, changed, then closed; FormBlinds, FormChips and
''' FormPreferences report back to the main window's default instance, as in the program.
''' </summary>
Public Class FormsTests

    ''' <summary>
    ''' The default FormMain instance is used because FormBlinds, FormChips and FormPreferences
    ''' report to it; the data folder and players file are pointed into a fresh test folder so no
    ''' test reads players another test wrote.
    ''' </summary>
    Private Function NewMain() As FormMain
        Dim Main As FormMain = Global.BigSlick.My.MyProject.Forms.FormMain
        Main.SetDefaults()
        DataUnit.ProgramDataDir = TestFolder.Make() & "/"
        DataUnit.FilePlayersINI = DataUnit.ProgramDataDir & "players.ini"
        Return Main
    End Function

    ''' <summary>
    ''' The panel of a level, chip or table, whose Tag is its position.
    ''' </summary>
    Private Function PanelAt(ByVal Host As Control, ByVal Tag As Integer) As Panel
        ' First throws when no panel carries the tag, so a missing panel fails the test at this
        ' call.
        Return Host.Controls.OfType(Of Panel)().First(Function(P) Equals(P.Tag, Tag))
    End Function

    <Fact>
    Public Sub ClosingTheSetupRedrawsTheClock()
        Dim Main As FormMain = NewMain()
        DataUnit.NumBlinds = 2
        ReDim DataUnit.Blinds(2)
        DataUnit.Blinds(0).Small = 10
        DataUnit.Blinds(0).Big = 20
        DataUnit.Blinds(1).Small = 20
        DataUnit.Blinds(1).Big = 40
        ' Level 2 is the last of two, so once a level is removed the current level lies past the
        ' end and has to be brought back.
        Main.ChangeLevel(2)

        Dim Setup As New FormBlinds
        Setup.Show()
        ' Panel 1 is the second level, since the first is tagged 0; removing it leaves only level
        ' 1, which is then edited to 15 / 20 with ante 5.
        CType(PanelAt(Setup.PanelScroll, 1).Controls("ButtonSub"), Button).PerformClick()
        CType(PanelAt(Setup.PanelScroll, 0).Controls("UDSmall"), NumericUpDown).Value = 15
        CType(PanelAt(Setup.PanelScroll, 0).Controls("UDAnte"), NumericUpDown).Value = 5
        ' The box gives DataUnit its value when it loses focus.
        Setup.UpDownBlindTime.Value = 5
        ' With no focus change, the test writes the value the box would have handed over.
        DataUnit.BlindTime = 5
        ' On close the main window is redrawn: level 2 no longer exists, so the current level
        ' falls to 1 and the time restarts at the new five minutes.
        Setup.Close()

        Assert.Equal(1, DataUnit.NumBlinds)
        Assert.Equal(1, DataUnit.CurrentLevel)
        Assert.Equal("Level 1 of 1", Main.LabelLevel.Text)
        Assert.Equal("5:00", Main.LabelTime.Text)
        Assert.Equal("Blinds 15 / 20", Main.LabelBlinds.Text)
        Assert.Equal("Ante 5", Main.LabelAnte.Text)
        ' With one level left there is nothing to preview.
        Assert.Equal("Last level", Main.LabelNext.Text)
    End Sub

    <Fact>
    Public Sub ClosingTheChipsRebuildsTheChipStrip()
        Dim Main As FormMain = NewMain()
        DataUnit.NumChips = 2
        DataUnit.Chips(0).Value = 5
        DataUnit.Chips(0).Amount = 20
        DataUnit.Chips(1).Value = 25
        DataUnit.Chips(1).Amount = 10
        ' Builds the main window's chip strip from the two chips before the dialog changes them.
        Main.LoadChipImages()

        Dim Chips As New FormChips
        Chips.Show()
        ' Raising the count to 3 adds a panel tagged 3, so chip panels are tagged from 1.
        Chips.udChipNum.Value = 3
        CType(PanelAt(Chips, 3).Controls("UDChipValue"), NumericUpDown).Value = 100
        ' 5 x 20 + 25 x 10 + 100 x 10
        Assert.Equal("$1350", Chips.TextBoxGrandTotal.Text)
        ' A chip taken from the middle hands its place to the next, whose boxes then total it.
        Dim Strip As New ClassChipArray(New Form)
        ' A separate strip on a throwaway form, filled from the dialog's sample panel three times,
        ' checks removal apart from the dialog's own chips.
        For I As Integer = 1 To 3
            Strip.AddNewChipPanel(Chips.SamplePanel)
        Next
        Strip.Remove(2)
        ' A value of 7 giving $70 means the panel now at Strip(1) multiplies by its amount of 10
        ' and still updates its own total after the move.
        CType(Strip(1).Controls("UDChipValue"), NumericUpDown).Value = 7
        Assert.Equal("$70", Strip(1).Controls("TextBoxTotal").Text)
        ' Closing copies the three chips into DataUnit and rebuilds the main window's strip from
        ' them.
        Chips.Close()

        Assert.Equal(3, DataUnit.NumChips)
        Assert.Equal(100, DataUnit.Chips(2).Value)
        Assert.Equal({"5", "25", "100"}, (From I In Enumerable.Range(1, 3) Select PanelAt(Main.PanelChips, I).Controls("LabelValue").Text).ToArray)
        ' The count of four is the three chip panels and one further control.
        Assert.Equal(4, Main.PanelChips.Controls.Count)
    End Sub

    <Fact>
    Public Sub PayoutSharesTheCollectedMoney()
        NewMain()
        DataUnit.BuyinDollar = 20
        DataUnit.RebuyDollar = 10
        DataUnit.AddonDollar = 5
        DataUnit.NumPlayers = 3
        ReDim DataUnit.Players(3)
        For I As Integer = 0 To 2
            DataUnit.Players(I).Buyin = True
        Next
        DataUnit.Players(0).Rebuy = True
        DataUnit.Players(1).Addon = True
        DataUnit.AdditionalPrizes = 25
        DataUnit.NumPrizes = 2
        DataUnit.Prizes = {60, 40, 0}

        Dim Payout As New FormPayout
        Payout.Show()
        ' Three buy-ins at $20, one rebuy at $10 and one add-on at $5 make the $75 pool; with the
        ' $25 of AdditionalPrizes the payout is $100, and 60 + 40 = 100% turns it green.
        Assert.Equal("$75", Payout.TextBoxPrizePool.Text)
        Assert.Equal("$100", Payout.TextBoxTotalPayout.Text)
        Assert.Equal("100%", Payout.TextBoxTotalPercent.Text)
        Assert.Equal(Color.LightGreen, Payout.TextBoxTotalPayout.BackColor)
        Payout.UpDownRake.Value = 10
        ' Prize panels are tagged from 1, so panel 2 is the second prize; the new third prize
        ' stays at 0%.
        Payout.UDPrizeNum.Value = 3
        ' 60% + 30% of the $90 left after the rake falls short of it.
        CType(PanelAt(Payout.PanelScroll, 2).Controls("UDPercent"), NumericUpDown).Value = 30
        ' A 10% rake leaves $90; 60% + 30% of it is $81, short of $90, hence red.
        Assert.Equal("$81", Payout.TextBoxTotalPayout.Text)
        Assert.Equal(Color.Red, Payout.TextBoxTotalPayout.BackColor)
        Payout.Close()

        ' Closing stores the prize count, percents and rake in DataUnit even while the total falls
        ' short.
        Assert.Equal(3, DataUnit.NumPrizes)
        Assert.Equal({60, 30, 0}, DataUnit.Prizes.Take(3).ToArray)
        Assert.Equal(10, DataUnit.Rake)
    End Sub

    ''' <summary>
    ''' Raises one of the grid's events as the grid itself does.
    ''' </summary>
    Private Sub Raise(ByVal Grid As DataGridView, ByVal OnEvent As String, ByVal Args As EventArgs)
        ' Reflection reaches the grid's protected On method, so the form's handlers run as after a
        ' real edit or click; a misspelt name makes GetMethod return Nothing and Invoke then
        ' fails.
        GetType(DataGridView).GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {Args})
    End Sub

    <Fact>
    Public Sub PlayersAreSeatedAtTheirTables()
        NewMain()
        DataUnit.BuyinDollar = 20
        DataUnit.NumTables = 2
        DataUnit.NumPlayers = 4
        ReDim DataUnit.Players(4)
        DataUnit.Players(0).Name = "Ann"
        DataUnit.Players(0).TableNum = 1
        DataUnit.Players(1).Name = "Bob"
        DataUnit.Players(1).TableNum = 1
        DataUnit.Players(2).Name = "Cy"
        DataUnit.Players(2).TableNum = 1
        DataUnit.Players(3).Name = "Dee"
        DataUnit.Players(3).TableNum = 1
        ' Only Dee has a seat; the others start at seat 0 and are seated 1, 2 and 3 in list order
        ' when the form opens, while Dee keeps 10.
        DataUnit.Players(3).SeatNum = 10
        For I As Integer = 0 To 3
            DataUnit.Players(I).Status = "In"
            DataUnit.Players(I).Buyin = True
        Next

        Dim Players As New FormPlayers
        Players.Show()
        Assert.Equal("1. Ann", PanelAt(Players.PanelScroll, 1).Controls("PlayerLabel1").Text)
        Assert.Equal("2. Bob", PanelAt(Players.PanelScroll, 1).Controls("PlayerLabel2").Text)
        Assert.Equal("3. Cy", PanelAt(Players.PanelScroll, 1).Controls("PlayerLabel3").Text)
        ' Tables stand side by side, four to a row.
        Assert.Equal(270, PanelAt(Players.PanelScroll, 2).Left)
        ' Four buy-ins at $20.
        Assert.Equal("$80", Players.TextBoxBuyIn.Text)

        ' A decimal table number is cut to a whole table.
        Players.GridGamePlayers.Rows(2).Cells(8).Value = "2.7"
        Raise(Players.GridGamePlayers, "OnCellValidated", New DataGridViewCellEventArgs(8, 2))
        Assert.Equal("2", Players.GridGamePlayers.Rows(2).Cells(8).Value)
        Assert.Equal("1. Cy", PanelAt(Players.PanelScroll, 2).Controls("PlayerLabel1").Text)
        ' The Table header orders by table, then seat, as numbers.
        Raise(Players.GridGamePlayers, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(8, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        ' Busts are ranked from the bottom; leaving a busted player's status cell keeps the rank.
        For Each Row As Integer In {0, 1, 0}
            Players.GridGamePlayers.Rows(Row).Cells(12).Value = "Out"
            Raise(Players.GridGamePlayers, "OnCellValidated", New DataGridViewCellEventArgs(12, Row))
        Next
        Players.Close()

        Assert.Equal(2, DataUnit.NumTables)
        Assert.Equal({"Ann", "Bob", "Dee", "Cy"}, DataUnit.Players.Take(4).Select(Function(P) P.Name).ToArray)
        Assert.Equal({1, 1, 1, 2}, DataUnit.Players.Take(4).Select(Function(P) P.TableNum).ToArray)
        Assert.Equal({1, 2, 10, 1}, DataUnit.Players.Take(4).Select(Function(P) P.SeatNum).ToArray)
        Assert.Equal({4, 3, 0, 0}, DataUnit.Players.Take(4).Select(Function(P) P.Rank).ToArray)
    End Sub

    <Fact>
    Public Sub AvailablePlayersComeFromThePlayersFileAndJoinUnseated()
        NewMain()
        ' LastPlayerNumber 2 makes player0000 to player0002 be read; player0001 has an empty name
        ' and is skipped, and Amy is listed before Zed although written after, so the list is not
        ' in file order.
        ini.SetINIInt(DataUnit.FilePlayersINI, "general", "LastPlayerNumber", 2)
        ini.SetINIString(DataUnit.FilePlayersINI, "player0000", "Name", "Zed")
        ini.SetINIString(DataUnit.FilePlayersINI, "player0001", "Name", "")
        ini.SetINIString(DataUnit.FilePlayersINI, "player0002", "Name", "Amy")
        ini.SetINIString(DataUnit.FilePlayersINI, "player0002", "City", "Oslo")
        ini.SetINIString(DataUnit.FilePlayersINI, "player0002", "Postal", "0150")
        ini.SetINIString(DataUnit.FilePlayersINI, "player0002", "Country", "Norway")

        Dim Players As New FormPlayers
        Players.Show()
        Assert.Equal({"Amy", "Zed"}, Players.ListBoxAllPlayers.Items.Cast(Of String).ToArray)
        Players.ListBoxAllPlayers.SelectedIndex = 0
        ' Adding Amy copies her city, postal code and country from the file, keeping the leading
        ' zero in "0150"; she joins unseated at table 0 with status In.
        Players.ButtonAddPlayer.PerformClick()
        Players.Close()

        Assert.Equal(1, DataUnit.NumPlayers)
        Assert.Equal("Amy", DataUnit.Players(0).Name)
        Assert.Equal("Oslo", DataUnit.Players(0).City)
        Assert.Equal("0150", DataUnit.Players(0).Postal)
        Assert.Equal("Norway", DataUnit.Players(0).Country)
        Assert.Equal(0, DataUnit.Players(0).TableNum)
        Assert.Equal("In", DataUnit.Players(0).Status)
    End Sub

    <Fact>
    Public Sub PreferencesReachTheMainWindow()
        Dim Main As FormMain = NewMain()
        DataUnit.BackgroundLayout = ImageLayout.Stretch
        Dim Preferences As New FormPreferences
        Preferences.Show()
        ' Closing the preferences applies DataUnit.BackgroundLayout to the default main window.
        Preferences.Close()
        Assert.Equal(ImageLayout.Stretch, Main.BackgroundImageLayout)

        DataUnit.LabelColor = Color.Red
        ' AdjustLabelColors recolours the clock's labels, and the chip labels take the new colour
        ' when LoadChipImages rebuilds the strip.
        Main.AdjustLabelColors()
        Main.LoadChipImages()
        Assert.Equal(Color.Red, Main.LabelTime.ForeColor)
        Assert.Equal(Color.Red, PanelAt(Main.PanelChips, 1).Controls("LabelValue").ForeColor)
    End Sub

End Class
