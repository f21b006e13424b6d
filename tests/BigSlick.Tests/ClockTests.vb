''' <summary>
''' The clock's rules, driven through FormMain's tick and level code. This begins behind the
''' licence check: Start refuses an unregistered copy, so the tests start the timer themselves.
''' </summary>
Public Class ClockTests

    ''' <summary>
    ''' Three two-minute levels with a one-minute warning; a break follows level 2.
    ''' </summary>
    Private Function NewClock() As FormMain
        ' NewClock makes a fresh FormMain and then overwrites the shared DataUnit settings that
        ' SetDefaults wrote, so each test starts from the same three levels whatever an earlier
        ' test left behind.
        Dim Main As New FormMain
        Main.SetDefaults()
        DataUnit.BlindTime = 2
        DataUnit.WarningTime = 1
        DataUnit.NumBlinds = 3
        ' ReDim gives four slots, indices 0 to 3, while NumBlinds says three are used; levels
        ' count from 1 but Blinds from 0, so level 2 shows Blinds(1), as the first test's "Blinds
        ' 20 / 40" confirms.
        ReDim DataUnit.Blinds(3)
        DataUnit.Blinds(0).Small = 10
        DataUnit.Blinds(0).Big = 20
        DataUnit.Blinds(1).Small = 20
        DataUnit.Blinds(1).Big = 40
        DataUnit.Blinds(1).Ante = 5
        ' The break belongs to Blinds(1), that is level 2, so the clock stops when level 2 runs
        ' out rather than when level 1 does.
        DataUnit.Blinds(1).Break = TTypeBreak.ttBreak
        DataUnit.Blinds(2).Small = 50
        DataUnit.Blinds(2).Big = 100
        DataUnit.Blinds(2).Ante = 10
        ' ChangeLevel(1) puts the full BlindTime on the clock, two minutes, shown as "2:00".
        Main.ChangeLevel(1)
        ' The tests drive ClockTick themselves instead of waiting for the timer; Enabled is read
        ' back to see whether the clock has stopped itself.
        Main.TimerClock.Start()
        Return Main
    End Function

    ''' <summary>
    ''' One ClockTick per simulated second, so 120 calls play out a whole two-minute level at once.
    ''' </summary>
    Private Sub Tick(ByVal Main As FormMain, ByVal Seconds As Integer)
        For I As Integer = 1 To Seconds
            Main.ClockTick()
        Next
    End Sub

    <Fact>
    Public Sub CountsDownAndMovesOnAtZero()
        Dim Main As FormMain = NewClock()
        ' A sound that cannot be played does not stop the clock.
        DataUnit.FileBlindSound = TestFolder.Make() & "/missing.wav"
        ' One tick from 2:00 leaves 1:59; 119 more make 120 in all, reaching zero, which moves to
        ' level 2 and restarts at 2:00.
        Tick(Main, 1)
        Assert.Equal("1:59", Main.LabelTime.Text)
        Tick(Main, 119)
        Assert.Equal(2, DataUnit.CurrentLevel)
        Assert.Equal("Level 2 of 3", Main.LabelLevel.Text)
        Assert.Equal("2:00", Main.LabelTime.Text)
        Assert.Equal("Blinds 20 / 40", Main.LabelBlinds.Text)
        Assert.Equal("Ante 5", Main.LabelAnte.Text)
        ' The preview reads Blinds(2), the level after the current one.
        Assert.Equal("Next level: blinds 50 / 100, ante 10", Main.LabelNext.Text)
        ' Level 1 has no break, so the clock runs straight on into level 2 and LabelBreak stays
        ' empty.
        Assert.True(Main.TimerClock.Enabled)
        Assert.Equal("", Main.LabelBreak.Text)
    End Sub

    <Fact>
    Public Sub StopsForABreakAndAfterTheLastLevel()
        Dim Main As FormMain = NewClock()
        Main.ChangeLevel(2)
        ' After 120 ticks level 2 ends in its break: the clock moves to level 3 but stops and asks
        ' for Start, and as level 3 is the last the preview says so.
        Tick(Main, 120)
        Assert.Equal(3, DataUnit.CurrentLevel)
        Assert.False(Main.TimerClock.Enabled)
        Assert.Equal("Break - press Start to go on", Main.LabelBreak.Text)
        Assert.Equal("Last level", Main.LabelNext.Text)

        ' Restarted, the last level counts down to 0:00 and the clock stops there instead of
        ' moving past level 3.
        Main.TimerClock.Start()
        Tick(Main, 120)
        Assert.Equal(3, DataUnit.CurrentLevel)
        Assert.Equal("0:00", Main.LabelTime.Text)
        Assert.False(Main.TimerClock.Enabled)
    End Sub

    <Fact>
    Public Sub PreviousAndNextStayWithinTheLevelsAndRestartTheTime()
        Dim Main As FormMain = NewClock()
        ' Thirty seconds in, stepping back from level 1 asks for level 0, which is held at 1, yet
        ' the time still returns to a full 2:00.
        Tick(Main, 30)
        Main.ChangeLevel(DataUnit.CurrentLevel - 1)
        Assert.Equal(1, DataUnit.CurrentLevel)
        Assert.Equal("2:00", Main.LabelTime.Text)
        Main.ChangeLevel(3)
        ' Asking for level 4 from the last level is held at 3.
        Main.ChangeLevel(DataUnit.CurrentLevel + 1)
        Assert.Equal(3, DataUnit.CurrentLevel)
        Assert.Equal("Level 3 of 3", Main.LabelLevel.Text)
    End Sub

    ''' <summary>
    ''' The README's test command points the sound stand-in (stubs/alsa) at BIGSLICK_SOUND_FILE.
    ''' </summary>
    <Fact>
    Public Sub WarningSoundPlaysOnceAndTheBlindSoundAtZero()
        ' The file named here appears when a sound plays; deleting it first keeps a file from an
        ' earlier run from passing as a new sound.
        Dim Played As String = Environment.GetEnvironmentVariable("BIGSLICK_SOUND_FILE")
        Assert.False(String.IsNullOrEmpty(Played), "BIGSLICK_SOUND_FILE is not set")
        If System.IO.File.Exists(Played) Then System.IO.File.Delete(Played)
        Dim Main As FormMain = NewClock()
        DataUnit.FileWarningSound = TestFolder.Make() & "/warning.wav"
        WriteWave(DataUnit.FileWarningSound)
        ' Both sounds use the same playable file, so the file's appearance only shows that
        ' something played; which sound it was follows from when the check is made.
        DataUnit.FileBlindSound = DataUnit.FileWarningSound

        ' After 60 of 120 seconds one minute remains, equal to WarningTime, so the warning plays.
        Tick(Main, 60)
        Assert.True(WaitFor(Played), "the warning did not play")
        System.IO.File.Delete(Played)
        ' 59 more ticks leave one second; nothing may play, showing the warning sounds once and
        ' not on every tick below a minute.
        Tick(Main, 59)
        Assert.False(WaitFor(Played), "the warning played twice")
        ' The 120th tick reaches zero, moves to level 2 and plays the blind sound.
        Tick(Main, 1)
        Assert.Equal(2, DataUnit.CurrentLevel)
        Assert.True(WaitFor(Played), "the blind sound did not play")
    End Sub

    ''' <summary>
    ''' Polls up to 30 times, 100 ms apart, about three seconds, so a sound that starts after
    ''' ClockTick returns is still seen; False means nothing appeared in that time.
    ''' </summary>
    Private Function WaitFor(ByVal FileName As String) As Boolean
        For I As Integer = 1 To 30
            If System.IO.File.Exists(FileName) Then Return True
            System.Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>
    ''' A tenth of a second of 8 kHz, 16-bit mono tone.
    ''' </summary>
    Private Sub WriteWave(ByVal FileName As String)
        Using W As New System.IO.BinaryWriter(System.IO.File.Create(FileName))
            W.Write(System.Text.Encoding.ASCII.GetBytes("RIFF"))
            ' The RIFF size counts everything after this field: 36 bytes for "WAVE", the fmt chunk
            ' and the data header, plus 1600 data bytes.
            W.Write(36 + 1600)
            W.Write(System.Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            W.Write(16)
            W.Write(CShort(1))
            W.Write(CShort(1))
            W.Write(8000)
            ' Byte rate is 8000 samples a second times 2 bytes each; the block align of 2 follows
            ' from one 16-bit channel.
            W.Write(16000)
            W.Write(CShort(2))
            W.Write(CShort(16))
            W.Write(System.Text.Encoding.ASCII.GetBytes("data"))
            W.Write(1600)
            ' 800 samples at 8000 a second make the tenth of a second, and at 2 bytes each they
            ' fill the 1600 declared above; an amplitude of 8000 stays well inside Short's range.
            For I As Integer = 0 To 799
                W.Write(CShort(Math.Sin(I / 5) * 8000))
            Next
        End Using
    End Sub

End Class
