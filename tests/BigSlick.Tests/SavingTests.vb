''' <summary>
''' The tournament and the settings through DataUnit.FileBigSlickINI. This begins behind the
''' licence check: Save tournament refuses an unregistered copy, so SaveTournament is called here.
''' </summary>
Public Class SavingTests

    <Fact>
    Public Sub ATournamentReadsBackAsItWasWritten()
        Dim Main As New FormMain
        Main.SetDefaults()
        DataUnit.FileBigSlickINI = TestFolder.Make() & "/t.ini"
        DataUnit.BlindTime = 15
        DataUnit.CurrentLevel = 2
        DataUnit.NumBlinds = 3
        ' Blinds has a fourth, empty entry beyond NumBlinds; Break = 1 sets the break type by its
        ' number, and only the three used levels are compared.
        DataUnit.Blinds = {New TBlind With {.Small = 5, .Big = 10}, New TBlind With {.Small = 10, .Big = 20, .Ante = 2, .Break = 1}, New TBlind With {.Small = 25, .Big = 50}, New TBlind}
        DataUnit.RebuyLevel = 4
        DataUnit.NumChips = 4
        ' Each chip gets a different value, amount and picture name, so chips read back in the
        ' wrong slots would fail the comparison.
        For I As Integer = 0 To 3
            DataUnit.Chips(I) = New TChip With {.Value = I + 1, .Amount = 10 * I + 1, .Pic = "c" & I & ".png"}
        Next
        DataUnit.Rake = 3
        DataUnit.NumPrizes = 2
        DataUnit.Prizes = {70, 30, 0}
        DataUnit.NumTables = 2
        DataUnit.NumPlayers = 2
        DataUnit.Players = {New TPlayer With {.Name = "Ann", .City = "Oslo", .TableNum = 1, .SeatNum = 1, .Buyin = True, .Status = "In"},
                            New TPlayer With {.Name = "Bob", .TableNum = 2, .SeatNum = 3, .Rebuy = True, .Status = "Out", .Rank = 2}, New TPlayer}
        ' The expected values are copied before saving because SetDefaults and LoadTournament
        ' below rewrite DataUnit.
        Dim Blinds = DataUnit.Blinds.Take(3).ToArray
        Dim Chips = DataUnit.Chips.ToArray
        Dim Players = DataUnit.Players.Take(2).ToArray
        Main.SaveTournament()

        ' Resetting between the save and the load means every value that matches afterward came
        ' from the file, not from what remained in memory.
        Main.SetDefaults()
        Main.LoadTournament()
        Assert.Equal(15, DataUnit.BlindTime)
        Assert.Equal(2, DataUnit.CurrentLevel)
        Assert.Equal(4, DataUnit.RebuyLevel)
        Assert.Equal(Blinds, DataUnit.Blinds.Take(3).ToArray)
        Assert.Equal(Chips.Take(4), DataUnit.Chips.Take(4))
        Assert.Equal(3, DataUnit.Rake)
        Assert.Equal({70, 30}, DataUnit.Prizes.Take(2).ToArray)
        Assert.Equal(2, DataUnit.NumTables)
        ' Players are compared through Fields, so exactly the nine fields it joins must survive
        ' the round trip.
        Assert.Equal(Players.Select(AddressOf Fields), DataUnit.Players.Take(2).Select(AddressOf Fields))
    End Sub

    Private Function Fields(ByVal P As TPlayer) As String
        Return String.Join("|", P.Name, P.City, P.TableNum, P.SeatNum, P.Buyin, P.Rebuy, P.Addon, P.Status, P.Rank)
    End Function

    <Fact>
    Public Sub AMissingFileLeavesTheDefaults()
        Dim Main As New FormMain
        Main.SetDefaults()
        DataUnit.FileBigSlickINI = TestFolder.Make() & "/none.ini"
        ' With no file, both loads keep SetDefaults' values: 20 minutes, one level with big blind
        ' 20, one chip, one prize and white labels; reading also leaves the file uncreated.
        Main.LoadSettings()
        Main.LoadTournament()
        Assert.Equal(20, DataUnit.BlindTime)
        Assert.Equal(1, DataUnit.NumBlinds)
        Assert.Equal(20, DataUnit.Blinds(0).Big)
        Assert.Equal(1, DataUnit.NumChips)
        Assert.Equal(1, DataUnit.NumPrizes)
        Assert.Equal(Color.White.ToArgb, DataUnit.LabelColor.ToArgb)
        Assert.False(System.IO.File.Exists(DataUnit.FileBigSlickINI))
    End Sub

    <Fact>
    Public Sub SettingsSurviveACloseAndANewStart()
        Dim Main As New FormMain
        Main.SetDefaults()
        DataUnit.FileBigSlickINI = TestFolder.Make() & "/t.ini"
        DataUnit.BackgroundColor = Color.Navy
        ' The sound path points nowhere real; it is only stored and read back as text.
        DataUnit.FileBlindSound = "/sounds/blind.wav"
        DataUnit.WindowPlayersHeight = 900
        Main.SaveSettings()

        ' As above, the reset before LoadSettings shows these values came from the file.
        Main.SetDefaults()
        Main.LoadSettings()
        Assert.Equal(Color.Navy.ToArgb, DataUnit.BackgroundColor.ToArgb)
        Assert.Equal("/sounds/blind.wav", DataUnit.FileBlindSound)
        Assert.Equal(900, DataUnit.WindowPlayersHeight)
    End Sub

End Class
