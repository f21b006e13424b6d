''' <summary>
''' The tournament clock. It counts down the current level of DataUnit.Blinds, shows the chips, and
''' opens every other form from its menu.
''' </summary>
Public Class FormMain
    ''' <summary>
    ''' Holds the chip panels shown inside PanelChips; LoadChipImages empties it and fills it again
    ''' from DataUnit.Chips each time the chips or colours change.
    ''' </summary>
    Private MyChipArray As ClassChipArrayMainForm
    ''' <summary>
    ''' Seconds remaining in the current level. ClockTick counts it down, ChangeLevel and the end of
    ''' a level reset it to BlindTime * 60, and CurrentLevelSetup caps it at that value.
    ''' </summary>
    Private SecondsLeft As Integer
    ''' <summary>
    ''' Set when the level that ended had a break after it; cleared by Start.
    ''' </summary>
    Private OnBreak As Boolean

    ''' <summary>
    ''' InitializeComponent has to run first, because PanelChips and the sample controls exist only
    ''' once the designer code has created them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' SamplePanel stays hidden inside PanelChips and serves as the layout of every chip panel.
        MyChipArray = New ClassChipArrayMainForm(PanelChips)
    End Sub

#Region "Start and close"

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The common application data folder is shared by all users of the machine, and the
        ' trailing backslash lets the lines below and IsItRegistered append file or folder names
        ' directly.
        DataUnit.ProgramDataDir = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\BigSlick\"
        DataUnit.FileBigSlickINI = DataUnit.ProgramDataDir & "BigSlick.ini"
        DataUnit.FilePlayersINI = DataUnit.ProgramDataDir & "BigSlick-players.ini"

        ' The order matters: defaults go in first, and each INI read passes the current DataUnit
        ' value as its default, so any key missing from the file keeps the value SetDefaults gave
        ' it.
        SetDefaults()
        LoadSettings()
        LoadTournament()

        Me.BackColor = DataUnit.BackgroundColor
        ' The layout is stored as an integer in the INI file and is converted back to the
        ' ImageLayout enum here.
        Me.BackgroundImageLayout = CType(DataUnit.BackgroundLayout, ImageLayout)
        If DataUnit.FileBackgroundPic <> "" Then
            Try
                ' Image.FromFile keeps the picture file locked for as long as the image is in use
                ' by the form.
                Me.BackgroundImage = System.Drawing.Image.FromFile(DataUnit.FileBackgroundPic)
            Catch ex As Exception
                ' A picture that cannot be read leaves the plain background colour.
            End Try
        End If
        ' The window is placed using the values from LoadSettings, or the values from SetDefaults
        ' when the file has none.
        Me.Left = DataUnit.WindowMainLeft
        Me.Top = DataUnit.WindowMainTop
        Me.Width = DataUnit.WindowMainWidth
        Me.Height = DataUnit.WindowMainHeight

        AdjustLabelColors()
        ' The INI file stores no time left, so a loaded tournament always starts its current level
        ' with the full time, for example 20 minutes giving 1200 seconds.
        SecondsLeft = DataUnit.BlindTime * 60
        ' CurrentLevelSetup indexes Blinds(CurrentLevel - 1), so the CurrentLevel and NumBlinds
        ' read from the file must place the level between 1 and NumBlinds.
        CurrentLevelSetup()
        ' The chip strip is built last so that it uses the background and label colours already
        ' loaded.
        LoadChipImages()
    End Sub

    ''' <summary>
    ''' Shown fires once, after the window is visible, so the register dialog opens on top of the
    ''' clock rather than before it appears.
    ''' </summary>
    Private Sub FormMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' "Try Demo" goes on in demo; "Register" runs RunRegister.
        If Not IsItRegistered() Then ShowForm(New FormRegisterDialog)
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The window bounds are copied into DataUnit before SaveSettings writes them, so the next
        ' Load puts the window back where it was.
        DataUnit.WindowMainLeft = Me.Left
        DataUnit.WindowMainTop = Me.Top
        DataUnit.WindowMainWidth = Me.Width
        DataUnit.WindowMainHeight = Me.Height
        ' Settings are kept in demo too; only the tournament needs a registered copy.
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Values every form's controls accept, from the designers' sample values. The file read after
    ''' this replaces whatever it holds.
    ''' </summary>
    Friend Sub SetDefaults()
        DataUnit.FileBackgroundPic = ""
        DataUnit.FileWarningSound = ""
        DataUnit.FileBlindSound = ""
        DataUnit.BackgroundLayout = ImageLayout.Tile
        DataUnit.BackgroundColor = Color.Black
        DataUnit.LabelColor = Color.White

        DataUnit.WindowMainLeft = 20
        DataUnit.WindowMainTop = 20
        ' When this runs from Load, before the saved size is applied, the defaults are the form's
        ' designer size.
        DataUnit.WindowMainWidth = Me.Width
        DataUnit.WindowMainHeight = Me.Height
        DataUnit.WindowChipsLeft = 20
        DataUnit.WindowChipsTop = 20
        DataUnit.WindowPrefLeft = 20
        DataUnit.WindowPrefTop = 20
        DataUnit.WindowPlayersLeft = 20
        DataUnit.WindowPlayersTop = 0
        DataUnit.WindowPlayersHeight = 820
        DataUnit.WindowSetupLeft = 20
        DataUnit.WindowSetupTop = 20
        DataUnit.WindowSetupHeight = 410
        DataUnit.WindowPayoutLeft = 20
        DataUnit.WindowPayoutTop = 20
        DataUnit.WindowPayoutHeight = 335

        DataUnit.BlindTime = 20
        DataUnit.WarningTime = 1
        DataUnit.CurrentLevel = 1
        DataUnit.NumBlinds = 1
        ' ReDim takes an upper bound, so Blinds(1) holds two entries (indexes 0 and 1) for one
        ' level; only index 0 gets values, and its Ante and Break stay at zero.
        ReDim DataUnit.Blinds(DataUnit.NumBlinds)
        DataUnit.Blinds(0).Small = 10
        DataUnit.Blinds(0).Big = 20

        DataUnit.BuyinDollar = 1
        DataUnit.BuyinChips = 1
        DataUnit.RebuyDollar = 1
        DataUnit.RebuyChips = 1
        DataUnit.RebuyLevel = 1
        DataUnit.AddonDollar = 1
        DataUnit.AddonChips = 1
        DataUnit.AddonLevel = 1

        DataUnit.NumChips = 1
        ' Chips is not resized here, so these assignments depend on the array that DataUnit
        ' already holds.
        DataUnit.Chips(0).Value = 10
        DataUnit.Chips(0).Amount = 10
        DataUnit.Chips(0).Pic = ""

        DataUnit.AdditionalPrizes = 0
        DataUnit.Rake = 0
        DataUnit.NumPrizes = 1
        ' Prizes gets NumPrizes + 1 entries, all zero, which LoadTournament then resizes while
        ' keeping their contents.
        ReDim DataUnit.Prizes(DataUnit.NumPrizes)

        DataUnit.NumTables = 1
        DataUnit.NumPlayers = 0
        ' With NumPlayers at 0, this still leaves one empty entry at index 0 that no loop reads.
        ReDim DataUnit.Players(DataUnit.NumPlayers)
    End Sub

#End Region

#Region "Menu"

    ''' <summary>
    ''' Shows a fresh form each time, since every form's Load adds its panels.
    ''' </summary>
    Private Sub ShowForm(ByVal NewForm As Form)
        ' A form shown with ShowDialog is only hidden when it closes, so Using is what disposes it
        ' once the dialog returns.
        Using NewForm
            NewForm.ShowDialog()
        End Using
    End Sub

    Private Sub MenuSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSetup.Click
        ShowForm(New FormBlinds)
    End Sub

    Private Sub MenuChips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuChips.Click
        ShowForm(New FormChips)
    End Sub

    Private Sub MenuPayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPayout.Click
        ShowForm(New FormPayout)
    End Sub

    Private Sub MenuPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPlayers.Click
        ShowForm(New FormPlayers)
    End Sub

    Private Sub MenuPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPreferences.Click
        ShowForm(New FormPreferences)
    End Sub

    Private Sub MenuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRegister.Click
        RunRegister()
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        ShowForm(New AboutBox)
    End Sub

#End Region

#Region "Clock"

    ''' <summary>
    ''' Redraws the level from DataUnit. A time left above the blind time is cut to it.
    ''' </summary>
    Public Sub CurrentLevelSetup()
        ' This keeps the displayed time within a shortened level; for example, 900 seconds left
        ' after BlindTime drops from 20 to 10 becomes 600.
        If SecondsLeft > DataUnit.BlindTime * 60 Then SecondsLeft = DataUnit.BlindTime * 60

        LabelLevel.Text = "Level " & DataUnit.CurrentLevel & " of " & DataUnit.NumBlinds
        ' Whole minutes come from integer division and seconds from Mod, padded to two digits, so
        ' 125 seconds shows as 2:05.
        LabelTime.Text = (SecondsLeft \ 60) & ":" & (SecondsLeft Mod 60).ToString("00")
        ' Blinds is 0-based while CurrentLevel is 1-based, so level 3 reads Blinds(2).
        LabelBlinds.Text = "Blinds " & DataUnit.Blinds(DataUnit.CurrentLevel - 1).Small & " / " & DataUnit.Blinds(DataUnit.CurrentLevel - 1).Big
        LabelAnte.Text = "Ante " & DataUnit.Blinds(DataUnit.CurrentLevel - 1).Ante
        ' CurrentLevel is 1-based, so Blinds(CurrentLevel) is the next level.
        If DataUnit.CurrentLevel < DataUnit.NumBlinds Then
            ' For example, on level 2 of 5 this reads Blinds(2), which is level 3.
            LabelNext.Text = "Next level: blinds " & DataUnit.Blinds(DataUnit.CurrentLevel).Small & " / " & DataUnit.Blinds(DataUnit.CurrentLevel).Big & ", ante " & DataUnit.Blinds(DataUnit.CurrentLevel).Ante
        Else
            LabelNext.Text = "Last level"
        End If
        ' OnBreak is set only by ClockTick when a level with a break has just ended, and
        ' ButtonStart clears it, so the message lasts until play resumes.
        If OnBreak Then
            LabelBreak.Text = "Break - press Start to go on"
        Else
            LabelBreak.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' One second of the clock. At 0:00 the next level starts with a fresh BlindTime, unless the
    ''' level that ended is the last one or has a break after it; then the clock stops.
    ''' </summary>
    Friend Sub ClockTick()
        ' TimerClock calls this once per tick, so the clock counts seconds only if the timer's
        ' interval is one second.
        SecondsLeft -= 1
        ' The check is for equality, so the warning plays once, on the tick that reaches the exact
        ' mark: 60 seconds for a WarningTime of 1. With a WarningTime of 0, the mark is 0, so the
        ' warning and the level sound play on the same tick. A WarningTime at or above BlindTime
        ' is never reached, because a full level's first tick already takes SecondsLeft below
        ' BlindTime * 60.
        If SecondsLeft = DataUnit.WarningTime * 60 Then PlaySound(DataUnit.FileWarningSound)

        If SecondsLeft <= 0 Then
            PlaySound(DataUnit.FileBlindSound)
            ' On the last level the clock stays at 0:00. Pressing Start again runs one tick, which
            ' takes SecondsLeft to -1, plays the sound, sets it back to 0 and stops again.
            If DataUnit.CurrentLevel >= DataUnit.NumBlinds Then
                SecondsLeft = 0
                StopClock()
            Else
                ' The Break flag is read from the level that just ended, before CurrentLevel moves
                ' on; ending level 3 reads Blinds(2).
                OnBreak = DataUnit.Blinds(DataUnit.CurrentLevel - 1).Break = TTypeBreak.ttBreak
                DataUnit.CurrentLevel += 1
                SecondsLeft = DataUnit.BlindTime * 60
                ' The timer stops only after the next level and its full time are set, so during
                ' the break the display already shows the coming level at full time.
                If OnBreak Then StopClock()
            End If
        End If
        CurrentLevelSetup()
    End Sub

    ''' <summary>
    ''' Moves to Level, kept within 1 to NumBlinds, and restarts its time.
    ''' </summary>
    Friend Sub ChangeLevel(ByVal Level As Integer)
        ' The target level is clamped to the valid range: with 5 levels, asking for 0 gives level
        ' 1 and asking for 6 gives level 5. This is how Previous on level 1 and Next on the last
        ' level stay in place, each restarting that level's time.
        DataUnit.CurrentLevel = Math.Max(1, Math.Min(Level, DataUnit.NumBlinds))
        ' Changing level by hand always restarts the full time and leaves OnBreak and the timer
        ' state as they are.
        SecondsLeft = DataUnit.BlindTime * 60
        CurrentLevelSetup()
    End Sub

    Private Sub TimerClock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerClock.Tick
        ClockTick()
    End Sub

    Private Sub StopClock()
        TimerClock.Stop()
        ButtonStart.Text = "Start"
    End Sub

    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
        ' The same button both pauses and starts; Enabled is true only while TimerClock is
        ' running.
        If TimerClock.Enabled Then
            StopClock()
        ElseIf IsItRegistered() Then
            ' Starting the clock ends a break, and the CurrentLevelSetup call below clears its
            ' message from the display.
            OnBreak = False
            TimerClock.Start()
            ButtonStart.Text = "Pause"
            CurrentLevelSetup()
        Else
            ' The demo does not start the timer.
            ShowForm(New FormRegisterDialog)
        End If
    End Sub

    Private Sub ButtonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevious.Click
        ChangeLevel(DataUnit.CurrentLevel - 1)
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        ChangeLevel(DataUnit.CurrentLevel + 1)
    End Sub

    Private Sub PlaySound(ByVal FileName As String)
        ' Under Mono a missing file fails on the player's own thread, out of reach of the Catch.
        If FileName = "" OrElse Not System.IO.File.Exists(FileName) Then Exit Sub
        Try
            ' Background mode returns at once, so a long sound does not delay the countdown.
            My.Computer.Audio.Play(FileName, AudioPlayMode.Background)
        Catch ex As Exception
            ' A sound that cannot be played never stops the clock.
        End Try
    End Sub

#End Region

#Region "Look"

    ''' <summary>
    ''' Rebuilds the chip strip from DataUnit.NumChips and DataUnit.Chips, in the current colours.
    ''' </summary>
    Public Sub LoadChipImages()
        ' The sample controls are coloured before any panel is built from SamplePanel below, so
        ' the new panels use the current colours.
        SamplePanel.BackColor = DataUnit.BackgroundColor
        SampleLabelValue.ForeColor = DataUnit.LabelColor
        SampleLabelNoImage.ForeColor = DataUnit.LabelColor

        ' The strip is emptied one panel at a time until none remain, so rebuilding never leaves
        ' panels from an earlier, longer chip list.
        Do While MyChipArray.Count > 0
            MyChipArray.Remove()
        Loop
        For I As Integer = 0 To DataUnit.NumChips - 1
            MyChipArray.AddNewChipPanel(SamplePanel)
            MyChipArray.SetValue(I, CStr(DataUnit.Chips(I).Value))
            MyChipArray.SetPic(I, DataUnit.Chips(I).Pic)
        Next
    End Sub

    Public Sub AdjustLabelColors()
        ' Only the form's direct controls are visited, and only those whose run-time type name is
        ' exactly "Label". Labels inside panels are left alone, and ForeColor is set by late
        ' binding.
        For Each Ctrl As Object In Me.Controls
            If TypeName(Ctrl) = "Label" Then Ctrl.ForeColor = DataUnit.LabelColor
        Next
    End Sub

#End Region

#Region "Saving"

    ''' <summary>
    ''' Reads the settings part of FileBigSlickINI; a missing file or key keeps the value DataUnit holds.
    ''' </summary>
    Friend Sub LoadSettings()
        Dim F As String = DataUnit.FileBigSlickINI
        ' Each GetINIInt reads the file again. A missing file, section or key returns the value
        ' passed in, so the defaults remain.
        DataUnit.BackgroundLayout = ini.GetINIInt(F, "Settings", "BackgroundLayout", DataUnit.BackgroundLayout, 1024)
        ' Colours are stored as their signed ARGB integer; opaque black is -16777216, which Val
        ' reads back including the minus sign.
        DataUnit.BackgroundColor = Color.FromArgb(ini.GetINIInt(F, "Settings", "BackgroundColor", DataUnit.BackgroundColor.ToArgb, 1024))
        DataUnit.LabelColor = Color.FromArgb(ini.GetINIInt(F, "Settings", "LabelColor", DataUnit.LabelColor.ToArgb, 1024))
        ' Strings come back trimmed and cut to 1023 characters by the 1024 buffer size.
        DataUnit.FileBackgroundPic = ini.GetINIString(F, "Settings", "FileBackgroundPic", DataUnit.FileBackgroundPic, 1024)
        DataUnit.FileWarningSound = ini.GetINIString(F, "Settings", "FileWarningSound", DataUnit.FileWarningSound, 1024)
        DataUnit.FileBlindSound = ini.GetINIString(F, "Settings", "FileBlindSound", DataUnit.FileBlindSound, 1024)
        DataUnit.WindowMainLeft = ini.GetINIInt(F, "Settings", "WindowMainLeft", DataUnit.WindowMainLeft, 1024)
        DataUnit.WindowMainTop = ini.GetINIInt(F, "Settings", "WindowMainTop", DataUnit.WindowMainTop, 1024)
        DataUnit.WindowMainWidth = ini.GetINIInt(F, "Settings", "WindowMainWidth", DataUnit.WindowMainWidth, 1024)
        DataUnit.WindowMainHeight = ini.GetINIInt(F, "Settings", "WindowMainHeight", DataUnit.WindowMainHeight, 1024)
        DataUnit.WindowChipsLeft = ini.GetINIInt(F, "Settings", "WindowChipsLeft", DataUnit.WindowChipsLeft, 1024)
        DataUnit.WindowChipsTop = ini.GetINIInt(F, "Settings", "WindowChipsTop", DataUnit.WindowChipsTop, 1024)
        DataUnit.WindowPrefLeft = ini.GetINIInt(F, "Settings", "WindowPrefLeft", DataUnit.WindowPrefLeft, 1024)
        DataUnit.WindowPrefTop = ini.GetINIInt(F, "Settings", "WindowPrefTop", DataUnit.WindowPrefTop, 1024)
        DataUnit.WindowPlayersLeft = ini.GetINIInt(F, "Settings", "WindowPlayersLeft", DataUnit.WindowPlayersLeft, 1024)
        DataUnit.WindowPlayersTop = ini.GetINIInt(F, "Settings", "WindowPlayersTop", DataUnit.WindowPlayersTop, 1024)
        DataUnit.WindowPlayersHeight = ini.GetINIInt(F, "Settings", "WindowPlayersHeight", DataUnit.WindowPlayersHeight, 1024)
        DataUnit.WindowSetupLeft = ini.GetINIInt(F, "Settings", "WindowSetupLeft", DataUnit.WindowSetupLeft, 1024)
        DataUnit.WindowSetupTop = ini.GetINIInt(F, "Settings", "WindowSetupTop", DataUnit.WindowSetupTop, 1024)
        DataUnit.WindowSetupHeight = ini.GetINIInt(F, "Settings", "WindowSetupHeight", DataUnit.WindowSetupHeight, 1024)
        DataUnit.WindowPayoutLeft = ini.GetINIInt(F, "Settings", "WindowPayoutLeft", DataUnit.WindowPayoutLeft, 1024)
        DataUnit.WindowPayoutTop = ini.GetINIInt(F, "Settings", "WindowPayoutTop", DataUnit.WindowPayoutTop, 1024)
        DataUnit.WindowPayoutHeight = ini.GetINIInt(F, "Settings", "WindowPayoutHeight", DataUnit.WindowPayoutHeight, 1024)
    End Sub

    Friend Sub SaveSettings()
        ' Each SetINI call reads, changes and rewrites the whole file, and it adds a key that is
        ' missing after the last non-blank line of its section, so settings and tournament data
        ' can share one file.
        Dim F As String = DataUnit.FileBigSlickINI
        ini.SetINIInt(F, "Settings", "BackgroundLayout", DataUnit.BackgroundLayout)
        ini.SetINIInt(F, "Settings", "BackgroundColor", DataUnit.BackgroundColor.ToArgb)
        ini.SetINIInt(F, "Settings", "LabelColor", DataUnit.LabelColor.ToArgb)
        ini.SetINIString(F, "Settings", "FileBackgroundPic", DataUnit.FileBackgroundPic)
        ini.SetINIString(F, "Settings", "FileWarningSound", DataUnit.FileWarningSound)
        ini.SetINIString(F, "Settings", "FileBlindSound", DataUnit.FileBlindSound)
        ini.SetINIInt(F, "Settings", "WindowMainLeft", DataUnit.WindowMainLeft)
        ini.SetINIInt(F, "Settings", "WindowMainTop", DataUnit.WindowMainTop)
        ini.SetINIInt(F, "Settings", "WindowMainWidth", DataUnit.WindowMainWidth)
        ini.SetINIInt(F, "Settings", "WindowMainHeight", DataUnit.WindowMainHeight)
        ini.SetINIInt(F, "Settings", "WindowChipsLeft", DataUnit.WindowChipsLeft)
        ini.SetINIInt(F, "Settings", "WindowChipsTop", DataUnit.WindowChipsTop)
        ini.SetINIInt(F, "Settings", "WindowPrefLeft", DataUnit.WindowPrefLeft)
        ini.SetINIInt(F, "Settings", "WindowPrefTop", DataUnit.WindowPrefTop)
        ini.SetINIInt(F, "Settings", "WindowPlayersLeft", DataUnit.WindowPlayersLeft)
        ini.SetINIInt(F, "Settings", "WindowPlayersTop", DataUnit.WindowPlayersTop)
        ini.SetINIInt(F, "Settings", "WindowPlayersHeight", DataUnit.WindowPlayersHeight)
        ini.SetINIInt(F, "Settings", "WindowSetupLeft", DataUnit.WindowSetupLeft)
        ini.SetINIInt(F, "Settings", "WindowSetupTop", DataUnit.WindowSetupTop)
        ini.SetINIInt(F, "Settings", "WindowSetupHeight", DataUnit.WindowSetupHeight)
        ini.SetINIInt(F, "Settings", "WindowPayoutLeft", DataUnit.WindowPayoutLeft)
        ini.SetINIInt(F, "Settings", "WindowPayoutTop", DataUnit.WindowPayoutTop)
        ini.SetINIInt(F, "Settings", "WindowPayoutHeight", DataUnit.WindowPayoutHeight)
    End Sub

    ''' <summary>
    ''' Reads the tournament part of FileBigSlickINI: [Tournament], then one section for each level,
    ''' chip, prize and player, numbered from 1. A missing file or key keeps the value DataUnit holds.
    ''' </summary>
    Friend Sub LoadTournament()
        Dim F As String = DataUnit.FileBigSlickINI
        Dim I As Integer
        Dim K As String

        ' The counts are read before the per-item sections, because they decide the array sizes
        ' and how many numbered sections are read.
        DataUnit.BlindTime = ini.GetINIInt(F, "Tournament", "BlindTime", DataUnit.BlindTime, 1024)
        DataUnit.WarningTime = ini.GetINIInt(F, "Tournament", "WarningTime", DataUnit.WarningTime, 1024)
        DataUnit.CurrentLevel = ini.GetINIInt(F, "Tournament", "CurrentLevel", DataUnit.CurrentLevel, 1024)
        DataUnit.NumBlinds = ini.GetINIInt(F, "Tournament", "NumBlinds", DataUnit.NumBlinds, 1024)
        DataUnit.BuyinDollar = ini.GetINIInt(F, "Tournament", "BuyinDollar", DataUnit.BuyinDollar, 1024)
        DataUnit.BuyinChips = ini.GetINIInt(F, "Tournament", "BuyinChips", DataUnit.BuyinChips, 1024)
        DataUnit.RebuyDollar = ini.GetINIInt(F, "Tournament", "RebuyDollar", DataUnit.RebuyDollar, 1024)
        DataUnit.RebuyChips = ini.GetINIInt(F, "Tournament", "RebuyChips", DataUnit.RebuyChips, 1024)
        DataUnit.RebuyLevel = ini.GetINIInt(F, "Tournament", "RebuyLevel", DataUnit.RebuyLevel, 1024)
        DataUnit.AddonDollar = ini.GetINIInt(F, "Tournament", "AddonDollar", DataUnit.AddonDollar, 1024)
        DataUnit.AddonChips = ini.GetINIInt(F, "Tournament", "AddonChips", DataUnit.AddonChips, 1024)
        DataUnit.AddonLevel = ini.GetINIInt(F, "Tournament", "AddonLevel", DataUnit.AddonLevel, 1024)
        DataUnit.NumChips = ini.GetINIInt(F, "Tournament", "NumChips", DataUnit.NumChips, 1024)
        DataUnit.AdditionalPrizes = ini.GetINIInt(F, "Tournament", "AdditionalPrizes", DataUnit.AdditionalPrizes, 1024)
        DataUnit.Rake = ini.GetINIInt(F, "Tournament", "Rake", DataUnit.Rake, 1024)
        DataUnit.NumPrizes = ini.GetINIInt(F, "Tournament", "NumPrizes", DataUnit.NumPrizes, 1024)
        DataUnit.NumTables = ini.GetINIInt(F, "Tournament", "NumTables", DataUnit.NumTables, 1024)
        DataUnit.NumPlayers = ini.GetINIInt(F, "Tournament", "NumPlayers", DataUnit.NumPlayers, 1024)

        ' ReDim Preserve keeps the entries already held, so a level whose keys are missing takes
        ' its values from the current array; the upper bound is NumBlinds, one more than the
        ' number of levels.
        ReDim Preserve DataUnit.Blinds(DataUnit.NumBlinds)
        For I = 0 To DataUnit.NumBlinds - 1
            ' Sections are numbered from 1 while the array is 0-based, so with NumBlinds 3 the
            ' sections Level1 to Level3 fill Blinds(0) to Blinds(2).
            K = "Level" & (I + 1)
            DataUnit.Blinds(I).Small = ini.GetINIInt(F, K, "Small", DataUnit.Blinds(I).Small, 1024)
            DataUnit.Blinds(I).Big = ini.GetINIInt(F, K, "Big", DataUnit.Blinds(I).Big, 1024)
            DataUnit.Blinds(I).Ante = ini.GetINIInt(F, K, "Ante", DataUnit.Blinds(I).Ante, 1024)
            ' Break is stored as an integer and assigned back into the TTypeBreak field.
            DataUnit.Blinds(I).Break = ini.GetINIInt(F, K, "Break", DataUnit.Blinds(I).Break, 1024)
        Next

        For I = 0 To DataUnit.NumChips - 1
            K = "Chip" & (I + 1)
            DataUnit.Chips(I).Value = ini.GetINIInt(F, K, "Value", DataUnit.Chips(I).Value, 1024)
            DataUnit.Chips(I).Amount = ini.GetINIInt(F, K, "Amount", DataUnit.Chips(I).Amount, 1024)
            DataUnit.Chips(I).Pic = ini.GetINIString(F, K, "Pic", DataUnit.Chips(I).Pic, 1024)
        Next

        ReDim Preserve DataUnit.Prizes(DataUnit.NumPrizes)
        For I = 0 To DataUnit.NumPrizes - 1
            DataUnit.Prizes(I) = ini.GetINIInt(F, "Prize" & (I + 1), "Percent", DataUnit.Prizes(I), 1024)
        Next

        ReDim Preserve DataUnit.Players(DataUnit.NumPlayers)
        For I = 0 To DataUnit.NumPlayers - 1
            K = "Player" & (I + 1)
            DataUnit.Players(I).Name = ini.GetINIString(F, K, "Name", DataUnit.Players(I).Name, 1024)
            DataUnit.Players(I).Phone = ini.GetINIString(F, K, "Phone", DataUnit.Players(I).Phone, 1024)
            DataUnit.Players(I).Cell = ini.GetINIString(F, K, "Cell", DataUnit.Players(I).Cell, 1024)
            DataUnit.Players(I).Email = ini.GetINIString(F, K, "Email", DataUnit.Players(I).Email, 1024)
            DataUnit.Players(I).Street = ini.GetINIString(F, K, "Street", DataUnit.Players(I).Street, 1024)
            DataUnit.Players(I).City = ini.GetINIString(F, K, "City", DataUnit.Players(I).City, 1024)
            DataUnit.Players(I).Prov = ini.GetINIString(F, K, "Prov", DataUnit.Players(I).Prov, 1024)
            DataUnit.Players(I).Country = ini.GetINIString(F, K, "Country", DataUnit.Players(I).Country, 1024)
            DataUnit.Players(I).Postal = ini.GetINIString(F, K, "Postal", DataUnit.Players(I).Postal, 1024)
            DataUnit.Players(I).FileSection = ini.GetINIString(F, K, "FileSection", DataUnit.Players(I).FileSection, 1024)
            DataUnit.Players(I).TableNum = ini.GetINIInt(F, K, "TableNum", DataUnit.Players(I).TableNum, 1024)
            DataUnit.Players(I).SeatNum = ini.GetINIInt(F, K, "SeatNum", DataUnit.Players(I).SeatNum, 1024)
            ' Booleans are stored as the text CStr makes ("True" or "False") and turned back into
            ' Booleans with CBool.
            DataUnit.Players(I).Buyin = CBool(ini.GetINIString(F, K, "Buyin", CStr(DataUnit.Players(I).Buyin), 1024))
            DataUnit.Players(I).Rebuy = CBool(ini.GetINIString(F, K, "Rebuy", CStr(DataUnit.Players(I).Rebuy), 1024))
            DataUnit.Players(I).Addon = CBool(ini.GetINIString(F, K, "Addon", CStr(DataUnit.Players(I).Addon), 1024))
            DataUnit.Players(I).Status = ini.GetINIString(F, K, "Status", DataUnit.Players(I).Status, 1024)
            DataUnit.Players(I).Rank = ini.GetINIInt(F, K, "Rank", DataUnit.Players(I).Rank, 1024)
        Next
    End Sub

    Friend Sub SaveTournament()
        Dim F As String = DataUnit.FileBigSlickINI
        Dim I As Integer
        Dim K As String

        ini.SetINIInt(F, "Tournament", "BlindTime", DataUnit.BlindTime)
        ini.SetINIInt(F, "Tournament", "WarningTime", DataUnit.WarningTime)
        ini.SetINIInt(F, "Tournament", "CurrentLevel", DataUnit.CurrentLevel)
        ini.SetINIInt(F, "Tournament", "NumBlinds", DataUnit.NumBlinds)
        ini.SetINIInt(F, "Tournament", "BuyinDollar", DataUnit.BuyinDollar)
        ini.SetINIInt(F, "Tournament", "BuyinChips", DataUnit.BuyinChips)
        ini.SetINIInt(F, "Tournament", "RebuyDollar", DataUnit.RebuyDollar)
        ini.SetINIInt(F, "Tournament", "RebuyChips", DataUnit.RebuyChips)
        ini.SetINIInt(F, "Tournament", "RebuyLevel", DataUnit.RebuyLevel)
        ini.SetINIInt(F, "Tournament", "AddonDollar", DataUnit.AddonDollar)
        ini.SetINIInt(F, "Tournament", "AddonChips", DataUnit.AddonChips)
        ini.SetINIInt(F, "Tournament", "AddonLevel", DataUnit.AddonLevel)
        ini.SetINIInt(F, "Tournament", "NumChips", DataUnit.NumChips)
        ini.SetINIInt(F, "Tournament", "AdditionalPrizes", DataUnit.AdditionalPrizes)
        ini.SetINIInt(F, "Tournament", "Rake", DataUnit.Rake)
        ini.SetINIInt(F, "Tournament", "NumPrizes", DataUnit.NumPrizes)
        ini.SetINIInt(F, "Tournament", "NumTables", DataUnit.NumTables)
        ini.SetINIInt(F, "Tournament", "NumPlayers", DataUnit.NumPlayers)

        ' Only sections up to the current counts are written. Numbered sections left from an
        ' earlier, larger save stay in the file, but LoadTournament reads only up to the saved
        ' counts, so they are ignored.
        For I = 0 To DataUnit.NumBlinds - 1
            K = "Level" & (I + 1)
            ini.SetINIInt(F, K, "Small", DataUnit.Blinds(I).Small)
            ini.SetINIInt(F, K, "Big", DataUnit.Blinds(I).Big)
            ini.SetINIInt(F, K, "Ante", DataUnit.Blinds(I).Ante)
            ini.SetINIInt(F, K, "Break", DataUnit.Blinds(I).Break)
        Next

        For I = 0 To DataUnit.NumChips - 1
            K = "Chip" & (I + 1)
            ini.SetINIInt(F, K, "Value", DataUnit.Chips(I).Value)
            ini.SetINIInt(F, K, "Amount", DataUnit.Chips(I).Amount)
            ini.SetINIString(F, K, "Pic", DataUnit.Chips(I).Pic)
        Next

        For I = 0 To DataUnit.NumPrizes - 1
            ini.SetINIInt(F, "Prize" & (I + 1), "Percent", DataUnit.Prizes(I))
        Next

        For I = 0 To DataUnit.NumPlayers - 1
            K = "Player" & (I + 1)
            ini.SetINIString(F, K, "Name", DataUnit.Players(I).Name)
            ini.SetINIString(F, K, "Phone", DataUnit.Players(I).Phone)
            ini.SetINIString(F, K, "Cell", DataUnit.Players(I).Cell)
            ini.SetINIString(F, K, "Email", DataUnit.Players(I).Email)
            ini.SetINIString(F, K, "Street", DataUnit.Players(I).Street)
            ini.SetINIString(F, K, "City", DataUnit.Players(I).City)
            ini.SetINIString(F, K, "Prov", DataUnit.Players(I).Prov)
            ini.SetINIString(F, K, "Country", DataUnit.Players(I).Country)
            ini.SetINIString(F, K, "Postal", DataUnit.Players(I).Postal)
            ini.SetINIString(F, K, "FileSection", DataUnit.Players(I).FileSection)
            ini.SetINIInt(F, K, "TableNum", DataUnit.Players(I).TableNum)
            ini.SetINIInt(F, K, "SeatNum", DataUnit.Players(I).SeatNum)
            ini.SetINIString(F, K, "Buyin", CStr(DataUnit.Players(I).Buyin))
            ini.SetINIString(F, K, "Rebuy", CStr(DataUnit.Players(I).Rebuy))
            ini.SetINIString(F, K, "Addon", CStr(DataUnit.Players(I).Addon))
            ini.SetINIString(F, K, "Status", DataUnit.Players(I).Status)
            ini.SetINIInt(F, K, "Rank", DataUnit.Players(I).Rank)
        Next
    End Sub

    Private Sub MenuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        If IsItRegistered() Then
            SaveTournament()
        Else
            ' The demo does not save tournaments.
            ShowForm(New FormRegisterDialog)
        End If
    End Sub

#End Region

#Region "Registration"

    ''' <summary>
    ''' True only when Reg.ini holds a serial number and a product key equal to the first 16 hex
    ''' digits of the MD5 of this machine's ID and that serial.
    ''' </summary>
    Public Function IsItRegistered() As Boolean
        ' The registration file sits in a Reg folder under ProgramDataDir, apart from
        ' BigSlick.ini; a missing file gives empty strings here and therefore False.
        Dim SerialNumber As String = ini.GetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "SerialNumber", "", 1024)
        Dim ProductKey As String = ini.GetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "ProductKey", "", 1024)
        If SerialNumber = "" Or ProductKey = "" Then Return False

        Dim m As New System.Security.Cryptography.MD5CryptoServiceProvider()
        ' The hash input is the machine ID followed directly by the serial number, encoded as
        ' ASCII, so any non-ASCII character is hashed as a question mark.
        Dim bHash As Byte() = m.ComputeHash(System.Text.Encoding.ASCII.GetBytes(FormRegister.GetMachineID() & SerialNumber))
        ' BitConverter.ToString gives uppercase hex pairs joined by hyphens. With the hyphens
        ' removed, the 16-byte hash becomes 32 hex digits, and the key must match the first 16 of
        ' them, which cover the first 8 bytes.
        Return ProductKey = BitConverter.ToString(bHash).Replace("-", "").Substring(0, 16)
    End Function

    Public Sub RunRegister()
        ' Returning from the registration form changes nothing here directly; every later check
        ' calls IsItRegistered, which reads Reg.ini again.
        ShowForm(New FormRegister)
    End Sub

#End Region

End Class
