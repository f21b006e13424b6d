''' <summary>
''' Manages two player lists and the seating for a tournament: a pool of known players kept as
''' numbered sections in the players file and shown in ListBoxAllPlayers, and the tournament roster
''' held in GridGamePlayers, whose rows also carry table, seat, money flags, status and rank.
''' FormPlayers_Load builds the table panels in MyControlArray, loads the pool from the file and the
''' roster from DataUnit.Players, then draws the seating. Changes to tables, seats or status made
''' through the grid or the seating buttons end in SetupSeating, which redraws the panels from the
''' grid. Pool edits go straight to the file and are followed by LoadAvailablePlayers, while roster
''' edits stay in the grid until RememberInfo copies them to DataUnit when the form closes or before
''' a report. The methods that read the grid use fixed column numbers, so moving or adding a column
''' means changing all of them.
''' </summary>
Public Class FormPlayers
    Private FrmPlayerEdit As Form
    ''' <summary>
    ''' Players read from the players file that have a non-empty name, packed from index 0 in file
    ''' order; each keeps in FileSection the section it was read from, so edits go back to that
    ''' section even after gaps were closed.
    ''' </summary>
    Private AllPlayersArray() As TPlayer
    ''' <summary>
    ''' Used in two ways: right after reading the file setting it is the highest section number to
    ''' scan, and once LoadAvailablePlayers has stored a named player it holds the last filled index
    ''' of AllPlayersArray, which ButtonDelete_Click uses as the array's upper bound.
    ''' </summary>
    Private LastPlayerNumber As Integer

    ''' <summary>
    ''' Owns the table panels inside PanelScroll; WithEvents lets MyControlArray_TableNumChange
    ''' react when the number of tables changes. Its Count is the table count used throughout this
    ''' form, and table numbers in column 8 run from 1 to that Count, with 0 meaning unseated.
    ''' </summary>
    Dim WithEvents MyControlArray As ClassPlayersArray

    Public Sub New()
        InitializeComponent()
        ' Created here, after InitializeComponent has built PanelScroll and SamplePanel, so it
        ' exists before the Load handler adds table panels to it.
        Me.MyControlArray = New ClassPlayersArray(Me.PanelScroll, Me.SamplePanel)
    End Sub

    ''' <summary>
    ''' Order matters here: the panels must exist before SetupScrollBox measures them and before
    ''' SetupSeating draws players at them, and both player lists are filled before seating is
    ''' drawn.
    ''' </summary>
    Private Sub FormPlayers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ctrl As Object
        Dim I As Integer

        'Setup colors
        For Each Ctrl In Me.Controls
            ' TypeName and the untyped Ctrl make these late-bound calls; only direct children of
            ' the form and labels inside GBReports are recoloured, so labels nested in other
            ' containers keep their designer colour.
            If TypeName(Ctrl) = "Label" Then Ctrl.ForeColor = DataUnit.LabelColor
            If TypeName(Ctrl) = "GroupBox" Then Ctrl.ForeColor = DataUnit.LabelColor
        Next
        For Each Ctrl In Me.GBReports.Controls
            If TypeName(Ctrl) = "Label" Then Ctrl.ForeColor = DataUnit.LabelColor
        Next
        Me.PanelScroll.BackColor = DataUnit.BackgroundColor
        Me.PanelScrollHolder.BackColor = DataUnit.BackgroundColor
        Me.BackColor = DataUnit.BackgroundColor

        'position window
        Me.Left = DataUnit.WindowPlayersLeft
        ' Restores the position and height stored by FormPlayers_FormClosing; the width keeps its
        ' designer value.
        Me.Top = DataUnit.WindowPlayersTop
        Me.Height = DataUnit.WindowPlayersHeight

        'Create table panels
        For I = 0 To DataUnit.NumTables - 1
            ' One panel per table in DataUnit.NumTables, each built from the SamplePanel template.
            Me.MyControlArray.AddNewTablePanel(Me.SamplePanel)
        Next

        ' Left empty until a player is picked in the list.
        Me.LabelSelectedAvailable.Text = ""

        'players in grid of all players
        LoadAvailablePlayers()

        ' Fills the grid from DataUnit.Players, the roster that RememberInfo writes when this form
        ' closes.
        LoadTournamentPlayers()

        ' Sizes the scroll area for the panels just created.
        Me.SetupScrollBox()

        ' Attached by code rather than a Handles clause, after the grid has been filled;
        ' GridGamePlayers_CellValidated keeps ranks, tables and seats consistent when the user
        ' edits a cell.
        AddHandler Me.GridGamePlayers.CellValidated, AddressOf GridGamePlayers_CellValidated

        ' Draws each player who has a table onto the table panels, giving a seat to anyone whose
        ' seat is still 0.
        Me.SetupSeating()

    End Sub

    ''' <summary>
    ''' Raised by MyControlArray when the number of tables changes; Numtables is the new count.
    ''' </summary>
    Private Sub MyControlArray_TableNumChange(ByVal Numtables As Integer) Handles MyControlArray.TableNumChange
        Dim I As Integer

        ' Resizes the scroll area to the new panel count.
        SetupScrollBox()

        'bust/move player at table if a table changes
        For I = 1 To Me.GridGamePlayers.Rows.Count
            ' Anyone sitting at a table number above the new count is unseated, table and seat
            ' both set to 0. Example: with 5 tables cut to 4, a player at table 5 becomes 0/0
            ' while players at tables 1 to 4 keep their seats. The comparison is late-bound
            ' because column 8 may hold the table as text.
            If Me.GridGamePlayers.Rows(I - 1).Cells(8).Value > Numtables Then
                Me.GridGamePlayers.Rows(I - 1).Cells(8).Value = 0
                Me.GridGamePlayers.Rows(I - 1).Cells(14).Value = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each row of up to four table panels takes 390 pixels. Example: 4 tables give Truncate(3/4) =
    ''' 0 extra rows and height 390; 5 tables give Truncate(4/4) = 1 and height 780; 9 tables give
    ''' 1170. Zero tables gives Truncate(-0.25) = 0, so the height stays 390. The scroll bar range
    ''' equals the panel height so VScrollBar_Scroll can move the panel by that many pixels.
    ''' </summary>
    Private Sub SetupScrollBox()
        Me.PanelScroll.Height = 390 + (Math.Truncate((Me.MyControlArray.Count - 1) / 4)) * 390
        Me.VScrollBar.Maximum = Me.PanelScroll.Height
    End Sub

    Private Sub VScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        ' Scrolling slides the inner panel upward inside its holder; a value of 390 brings the
        ' second row of tables to the top.
        Me.PanelScroll.Top = -Me.VScrollBar.Value
    End Sub

    Private Sub FormPlayers_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Recomputed after a resize, then the form is repainted.
        Me.SetupScrollBox()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Copies every grid row into DataUnit.Players and the panel count into DataUnit.NumTables, so
    ''' the roster outlives this form and the reports can read it. The column layout must match
    ''' LoadTournamentPlayers and ButtonAddPlayer_Click: 0 to 7 contact fields, 8 table, 9 buy-in,
    ''' 10 rebuy, 11 add-on, 12 status, 13 rank, 14 seat and 16 country.
    ''' </summary>
    Private Sub RememberInfo()
        Dim I As Integer

        'rember table info
        DataUnit.NumTables = Me.MyControlArray.Count

        'Remember player info
        DataUnit.NumPlayers = Me.GridGamePlayers.Rows.Count
        ' ReDim takes an upper bound, so this makes NumPlayers + 1 elements; only indexes 0 to
        ' NumPlayers - 1 are filled, and the loops that read DataUnit.Players in this form stop at
        ' NumPlayers - 1.
        ReDim DataUnit.Players(DataUnit.NumPlayers)
        For I = 0 To DataUnit.NumPlayers - 1
            DataUnit.Players(I).Name = CStr(Me.GridGamePlayers.Rows(I).Cells(0).Value)
            DataUnit.Players(I).Phone = CStr(Me.GridGamePlayers.Rows(I).Cells(1).Value)
            DataUnit.Players(I).Cell = CStr(Me.GridGamePlayers.Rows(I).Cells(2).Value)
            DataUnit.Players(I).Email = CStr(Me.GridGamePlayers.Rows(I).Cells(3).Value)
            DataUnit.Players(I).Street = CStr(Me.GridGamePlayers.Rows(I).Cells(4).Value)
            DataUnit.Players(I).City = CStr(Me.GridGamePlayers.Rows(I).Cells(5).Value)
            DataUnit.Players(I).Prov = CStr(Me.GridGamePlayers.Rows(I).Cells(6).Value)
            DataUnit.Players(I).Postal = CStr(Me.GridGamePlayers.Rows(I).Cells(7).Value)
            DataUnit.Players(I).Country = CStr(Me.GridGamePlayers.Rows(I).Cells(16).Value)
            ' Column 8 may hold the table as text, so CInt turns a value such as "3" into 3; empty
            ' check box cells become False through CBool.
            DataUnit.Players(I).TableNum = CInt(Me.GridGamePlayers.Rows(I).Cells(8).Value)
            DataUnit.Players(I).Buyin = CBool(Me.GridGamePlayers.Rows(I).Cells(9).Value)
            DataUnit.Players(I).Rebuy = CBool(Me.GridGamePlayers.Rows(I).Cells(10).Value)
            DataUnit.Players(I).Addon = CBool(Me.GridGamePlayers.Rows(I).Cells(11).Value)
            DataUnit.Players(I).Status = CStr(Me.GridGamePlayers.Rows(I).Cells(12).Value)
            DataUnit.Players(I).Rank = CInt(Me.GridGamePlayers.Rows(I).Cells(13).Value)
            DataUnit.Players(I).SeatNum = CInt(Me.GridGamePlayers.Rows(I).Cells(14).Value)
        Next

    End Sub

    ''' <summary>
    ''' Saves the roster before the form goes away and stores the window position that
    ''' FormPlayers_Load restores next time.
    ''' </summary>
    Private Sub FormPlayers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RememberInfo()
        DataUnit.WindowPlayersLeft = Me.Left
        DataUnit.WindowPlayersTop = Me.Top
        DataUnit.WindowPlayersHeight = Me.Height
    End Sub

    Private Sub LoadAvailablePlayers()
        'Loads players from the -players.ini file into the all players grid

        Dim K As String
        Dim I As Integer
        Dim IPlayer As Integer
        Dim PlayerName As String
        Dim plyr As TPlayer

        'Redim array (size of number of players) for players in all players rod
        IPlayer = 0 'valid player index
        ' When the setting is missing, -1 gives an empty array and the loop below does not run.
        ' After the loop the array is cut to the named players.
        LastPlayerNumber = ini.GetINIInt(DataUnit.FilePlayersINI, "general", "LastPlayerNumber", -1, 1024)
        ' ReDim takes an upper bound, so a stored value of 5 gives six slots, one for each of
        ' sections player0000 to player0005.
        ReDim Me.AllPlayersArray(LastPlayerNumber)

        'Load players from -players.ini file into array and grid
        For I = 0 To Me.LastPlayerNumber   'Check all player sections in ini file (since some are empty, skip them)

            ' Section names are "player" plus the number padded to four digits, so 7 gives
            ' player0007; SaveAvailablePlayers and ButtonNew_Click build them the same way.
            K = "player" & I.ToString.PadLeft(4, "0")
            PlayerName = ini.GetINIString(DataUnit.FilePlayersINI, K, "Name", "", 1024)

            ' Sections with no name are skipped without using a slot, which packs the array.
            ' Example: LastPlayerNumber 5 with player0002 empty stores five players at indexes 0
            ' to 4; the one from player0003 lands at index 2 but keeps FileSection player0003.
            If PlayerName <> "" Then

                Me.AllPlayersArray(IPlayer).Name = PlayerName
                Me.AllPlayersArray(IPlayer).Phone = ini.GetINIString(DataUnit.FilePlayersINI, K, "Phone", "", 1024)
                Me.AllPlayersArray(IPlayer).Cell = ini.GetINIString(DataUnit.FilePlayersINI, K, "Cell", "", 1024)
                Me.AllPlayersArray(IPlayer).Email = ini.GetINIString(DataUnit.FilePlayersINI, K, "Email", "", 1024)
                Me.AllPlayersArray(IPlayer).Street = ini.GetINIString(DataUnit.FilePlayersINI, K, "Street", "", 1024)
                Me.AllPlayersArray(IPlayer).City = ini.GetINIString(DataUnit.FilePlayersINI, K, "City", "", 1024)
                Me.AllPlayersArray(IPlayer).Prov = ini.GetINIString(DataUnit.FilePlayersINI, K, "Prov", "", 1024)
                Me.AllPlayersArray(IPlayer).Country = ini.GetINIString(DataUnit.FilePlayersINI, K, "Country", "", 1024)
                Me.AllPlayersArray(IPlayer).Postal = ini.GetINIString(DataUnit.FilePlayersINI, K, "Postal", "", 1024)
                Me.AllPlayersArray(IPlayer).FileSection = K

                ' Follows the last filled index, 4 in the example above.
                Me.LastPlayerNumber = IPlayer

                IPlayer = IPlayer + 1

            End If
        Next
        ' Cuts off the unused slots; with no named player IPlayer is still 0 and the bound -1
        ' gives an empty array.
        ReDim Preserve Me.AllPlayersArray(IPlayer - 1)

        'Add players to all players list box grid (sort by name)
        Me.ListBoxAllPlayers.Items.Clear()
        For Each plyr In Me.AllPlayersArray
            Me.ListBoxAllPlayers.Items.Add(plyr.Name)
        Next
        ' Sorting orders the names alphabetically, so a list index no longer matches an array
        ' index; FindAvailablePlayerArrayIndex therefore matches by name. SelectedIndex -1 leaves
        ' nothing picked, which the button handlers test before acting.
        Me.ListBoxAllPlayers.Sorted = True
        Me.ListBoxAllPlayers.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Rewrites the players file from AllPlayersArray. Deleting the file first means only what is
    ''' in the array survives, so a removed player's section cannot linger. Sections are renumbered
    ''' from player0000 in array order, which leaves the FileSection values out of date until
    ''' LoadAvailablePlayers runs again.
    ''' </summary>
    Private Sub SaveAvailablePlayers()
        Dim I As Integer
        Dim K As String
        Dim plyr As TPlayer

        'remove ini file to avoid passing multiple save to undelete any player
        If System.IO.File.Exists(DataUnit.FilePlayersINI) Then System.IO.File.Delete(DataUnit.FilePlayersINI)

        'loop over player array and update ini
        I = -1
        ' Count - 1 is the last section written; an empty array stores -1, which
        ' LoadAvailablePlayers reads back as an empty list.
        ini.SetINIInt(DataUnit.FilePlayersINI, "general", "LastPlayerNumber", Me.AllPlayersArray.Count - 1)
        For Each plyr In Me.AllPlayersArray
            I = I + 1
            K = "player" & I.ToString.PadLeft(4, "0")

            ini.SetINIString(DataUnit.FilePlayersINI, K, "Name", plyr.Name)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Phone", plyr.Phone)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Cell", plyr.Cell)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Email", plyr.Email)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Street", plyr.Street)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "City", plyr.City)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Prov", plyr.Prov)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Country", plyr.Country)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Postal", plyr.Postal)
        Next
    End Sub

    ''' <summary>
    ''' Returns the array index of the player whose name equals the selected list entry, or -1 when
    ''' no name matches. Callers must first check that the list has a selection. Names are the only
    ''' link between the sorted list and the array, so two players with the same name cannot be told
    ''' apart.
    ''' </summary>
    Private Function FindAvailablePlayerArrayIndex() As Integer
        Dim plyr As TPlayer
        Dim IPlayer As Integer

        IPlayer = -1
        For Each plyr In Me.AllPlayersArray
            If plyr.Name = Me.ListBoxAllPlayers.Items.Item(Me.ListBoxAllPlayers.SelectedIndex) Then
                IPlayer = Array.IndexOf(Me.AllPlayersArray, plyr)
            End If
        Next

        Return IPlayer

    End Function

    Private Sub ListBoxAllPlayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxAllPlayers.SelectedIndexChanged

        Dim I As Integer

        ' Clearing the selection, as LoadAvailablePlayers does, also raises this event; there is
        ' nothing to show then.
        If Me.ListBoxAllPlayers.SelectedIndex = -1 Then Exit Sub

        I = Me.FindAvailablePlayerArrayIndex()
        ' Shows the contact details one per line, with an empty line between the email and the
        ' street address.
        Me.LabelSelectedAvailable.Text = Me.AllPlayersArray(I).Name & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Phone & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Cell & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Email & ControlChars.NewLine & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Street & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).City & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Prov & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Country & ControlChars.NewLine & _
                                         Me.AllPlayersArray(I).Postal & ControlChars.NewLine
    End Sub

    ''' <summary>
    ''' Adds a player to the players file only when the edit dialog returns OK, then reloads the
    ''' list from the file.
    ''' </summary>
    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim frmEdit As FormPlayerEdit
        Dim K As String

        frmEdit = New FormPlayerEdit
        frmEdit.ShowDialog()

        If frmEdit.DialogResult = DialogResult.OK Then
            'Create new player section in -player.ini file, after the file's last section.
            Me.LastPlayerNumber = ini.GetINIInt(DataUnit.FilePlayersINI, "general", "LastPlayerNumber", -1, 1024) + 1
            ini.SetINIInt(DataUnit.FilePlayersINI, "general", "LastPlayerNumber", Me.LastPlayerNumber)
            K = "player" & Me.LastPlayerNumber.ToString.PadLeft(4, "0")

            'Fill player section
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Name", frmEdit.TextBoxName.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Phone", frmEdit.TextBoxPhone.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Cell", frmEdit.TextBoxCell.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Email", frmEdit.TextBoxEmail.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Street", frmEdit.TextBoxStreet.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "City", frmEdit.TextBoxCity.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Prov", frmEdit.TextBoxProv.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Country", frmEdit.TextBoxCountry.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Postal", frmEdit.TextBoxPostal.Text)

            ' Reloading rebuilds AllPlayersArray and the list so the new player can be picked.
            LoadAvailablePlayers()
        End If

        ' ShowDialog does not dispose the form when it closes, so it is disposed here.
        frmEdit.Dispose()

    End Sub

    ''' <summary>
    ''' Fills the edit dialog from the selected player and, on OK, writes the changes back to the
    ''' section that player was read from.
    ''' </summary>
    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        Dim I As Integer
        Dim frmEdit As FormPlayerEdit
        Dim K As String

        If Me.ListBoxAllPlayers.SelectedIndex = -1 Then Exit Sub

        I = Me.FindAvailablePlayerArrayIndex
        frmEdit = New FormPlayerEdit
        With frmEdit
            .TextBoxName.Text = Me.AllPlayersArray(I).Name
            .TextBoxPhone.Text = Me.AllPlayersArray(I).Phone
            .TextBoxCell.Text = Me.AllPlayersArray(I).Cell
            .TextBoxEmail.Text = Me.AllPlayersArray(I).Email
            .TextBoxStreet.Text = Me.AllPlayersArray(I).Street
            .TextBoxCity.Text = Me.AllPlayersArray(I).City
            .TextBoxProv.Text = Me.AllPlayersArray(I).Prov
            .TextBoxCountry.Text = Me.AllPlayersArray(I).Country
            .TextBoxPostal.Text = Me.AllPlayersArray(I).Postal
        End With

        frmEdit.ShowDialog()

        If frmEdit.DialogResult = DialogResult.OK Then
            ' FileSection is used rather than the array index, because after empty sections were
            ' skipped index 2 may have come from player0003.
            K = Me.AllPlayersArray(I).FileSection
            'Update player section
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Name", frmEdit.TextBoxName.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Phone", frmEdit.TextBoxPhone.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Cell", frmEdit.TextBoxCell.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Email", frmEdit.TextBoxEmail.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Street", frmEdit.TextBoxStreet.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "City", frmEdit.TextBoxCity.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Prov", frmEdit.TextBoxProv.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Country", frmEdit.TextBoxCountry.Text)
            ini.SetINIString(DataUnit.FilePlayersINI, K, "Postal", frmEdit.TextBoxPostal.Text)

            ' Reloading refreshes the list and the array; a changed name also moves to its new
            ' place in the sorted list.
            LoadAvailablePlayers()
        End If

        frmEdit.Dispose()

    End Sub

    ''' <summary>
    ''' Removes the selected player from the pool of known players; the tournament grid is not
    ''' touched.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        Dim I As Integer
        Dim rpt As MsgBoxResult
        Dim J As Integer

        If Me.ListBoxAllPlayers.SelectedIndex = -1 Then Exit Sub
        rpt = MsgBox("Delete the selected player?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")
        If rpt = MsgBoxResult.Yes Then

            'Get array index of selected player
            I = Me.FindAvailablePlayerArrayIndex
            'move any in the array behind selected player in front of him, overriding him.  loop is for moving
            For J = I To Me.LastPlayerNumber - 1
                ' Each later player moves one slot forward over the deleted one. Example: five
                ' players (LastPlayerNumber 4), deleting index 1 copies 2, 3 and 4 into 1, 2 and
                ' 3; the ReDim below then drops the repeated last slot, leaving four.
                Me.AllPlayersArray(J) = Me.AllPlayersArray(J + 1)
            Next
            'throw last one in array away by setting the size from previous to current, and calculate the new number
            Me.LastPlayerNumber = Me.LastPlayerNumber - 1
            ReDim Preserve Me.AllPlayersArray(Me.LastPlayerNumber)

            ' Writing the whole file renumbers the sections, player0000 to player0003 in that
            ' example, and the reload gives each player its new FileSection.
            Me.SaveAvailablePlayers()

            Me.LoadAvailablePlayers()
            ' Clears the selection so Edit, Delete and Add need a fresh pick.
            Me.ListBoxAllPlayers.SelectedIndex = -1

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds grid rows from DataUnit.Players with the same column layout as RememberInfo.
    ''' </summary>
    Private Sub LoadTournamentPlayers()
        Dim I As Integer
        Dim J As Integer

        'Add players from last game to tournament players grid
        For I = 0 To DataUnit.NumPlayers - 1
            ' Rows.Add returns the index of the new row, which J uses for the cells below.
            J = Me.GridGamePlayers.Rows.Add()
            Me.GridGamePlayers.Rows(J).Cells(0).Value = DataUnit.Players(I).Name
            Me.GridGamePlayers.Rows(J).Cells(1).Value = DataUnit.Players(I).Phone
            Me.GridGamePlayers.Rows(J).Cells(2).Value = DataUnit.Players(I).Cell
            Me.GridGamePlayers.Rows(J).Cells(3).Value = DataUnit.Players(I).Email
            Me.GridGamePlayers.Rows(J).Cells(4).Value = DataUnit.Players(I).Street
            Me.GridGamePlayers.Rows(J).Cells(5).Value = DataUnit.Players(I).City
            Me.GridGamePlayers.Rows(J).Cells(6).Value = DataUnit.Players(I).Prov
            Me.GridGamePlayers.Rows(J).Cells(7).Value = DataUnit.Players(I).Postal
            Me.GridGamePlayers.Rows(J).Cells(16).Value = DataUnit.Players(I).Country
            ' The table goes in as text, as ButtonAutoSeat_Click and ButtonClearSeating_Click also
            ' store it, while the seat stays numeric; the comparisons on these columns are
            ' late-bound and accept both.
            Me.GridGamePlayers.Rows(J).Cells(8).Value = Convert.ToString(DataUnit.Players(I).TableNum)
            Me.GridGamePlayers.Rows(J).Cells(9).Value = DataUnit.Players(I).Buyin
            Me.GridGamePlayers.Rows(J).Cells(10).Value = DataUnit.Players(I).Rebuy
            Me.GridGamePlayers.Rows(J).Cells(11).Value = DataUnit.Players(I).Addon
            Me.GridGamePlayers.Rows(J).Cells(12).Value = DataUnit.Players(I).Status
            Me.GridGamePlayers.Rows(J).Cells(13).Value = DataUnit.Players(I).Rank
            Me.GridGamePlayers.Rows(J).Cells(14).Value = DataUnit.Players(I).SeatNum
        Next
    End Sub

    ''' <summary>
    ''' Copies the selected pool player into the grid as a new player who is still in, unranked and
    ''' unseated.
    ''' </summary>
    Private Sub ButtonAddPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddPlayer.Click
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        If Me.ListBoxAllPlayers.SelectedIndex = -1 Then Exit Sub

        I = Me.FindAvailablePlayerArrayIndex
        'check if player is already in tournament here
        If Not Me.IsPlayerInTournament(Me.AllPlayersArray(I).Name) Then
            ' A name already in the grid is ignored, so one person is not entered twice.
            J = Me.GridGamePlayers.Rows.Add()
            Me.GridGamePlayers.Rows(J).Cells(0).Value = Me.AllPlayersArray(I).Name
            Me.GridGamePlayers.Rows(J).Cells(1).Value = Me.AllPlayersArray(I).Phone
            Me.GridGamePlayers.Rows(J).Cells(2).Value = Me.AllPlayersArray(I).Cell
            Me.GridGamePlayers.Rows(J).Cells(3).Value = Me.AllPlayersArray(I).Email
            Me.GridGamePlayers.Rows(J).Cells(4).Value = Me.AllPlayersArray(I).Street
            Me.GridGamePlayers.Rows(J).Cells(5).Value = Me.AllPlayersArray(I).City
            Me.GridGamePlayers.Rows(J).Cells(6).Value = Me.AllPlayersArray(I).Prov
            Me.GridGamePlayers.Rows(J).Cells(7).Value = Me.AllPlayersArray(I).Postal
            Me.GridGamePlayers.Rows(J).Cells(16).Value = Me.AllPlayersArray(I).Country
            'default other information
            Me.GridGamePlayers.Rows(J).Cells(8).Value = 0      'Table
            Me.GridGamePlayers.Rows(J).Cells(12).Value = "In"  'Status
            Me.GridGamePlayers.Rows(J).Cells(13).Value = 0     'Rank
            Me.GridGamePlayers.Rows(J).Cells(14).Value = 0       'Seat

            'Change rank of all bust players
            For K = 1 To Me.GridGamePlayers.Rows.Count
                ' Ranks count down from the field size, so a larger field pushes every busted
                ' player's finishing place back by one. Example: in a 10-player field the first
                ' bust holds rank 10; adding an 11th player makes it 11. The new row has rank 0
                ' and is left alone.
                If Me.GridGamePlayers.Rows(K - 1).Cells(13).Value <> 0 Then Me.GridGamePlayers.Rows(K - 1).Cells(13).Value += 1
            Next

            ' Redraws the tables; the new row has table 0, so it appears only after a table is
            ' chosen.
            SetupSeating()

        End If
    End Sub

    ''' <summary>
    ''' Removes every selected row from the tournament after confirmation, then fixes the ranks and
    ''' seats of those left.
    ''' </summary>
    Private Sub ButtonRemovePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemovePlayer.Click
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim rpt As MsgBoxResult

        If Me.GridGamePlayers.SelectedRows.Count < 1 Then Exit Sub
        rpt = MsgBox("Would like to completely remove the selected player from the tournament?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")
        If rpt = MsgBoxResult.Yes Then

            For Each row As DataGridViewRow In Me.GridGamePlayers.SelectedRows
                If row.Cells(13).Value > 0 Then 'decrement rank
                    I = row.Cells(13).Value
                    'Change rank and status for all following
                    For J = 1 To Me.GridGamePlayers.Rows.Count
                        If Me.GridGamePlayers.Rows(J - 1).Cells(13).Value < I And Me.GridGamePlayers.Rows(J - 1).Cells(13).Value <> 0 Then
                            Me.GridGamePlayers.Rows(J - 1).Cells(13).Value = Me.GridGamePlayers.Rows(J - 1).Cells(13).Value + 1
                        End If
                    Next
                End If
                'decrement rank in players still in
                For K = 1 To Me.GridGamePlayers.Rows.Count
                    ' The field shrinks by one, so every ranked row drops by one, the removed row
                    ' included just before it goes. When the removed player was still in, only
                    ' this applies: ranks 10 and 9 become 9 and 8.
                    If Me.GridGamePlayers.Rows(K - 1).Cells(13).Value <> 0 Then
                        Me.GridGamePlayers.Rows(K - 1).Cells(13).Value = Me.GridGamePlayers.Rows(K - 1).Cells(13).Value - 1
                    End If
                Next

                'remove player from tournament
                Me.GridGamePlayers.Rows.Remove(row)
                'adjust seats
                Me.AdjustSeats()

            Next
            ' Seating is redrawn once after all selected rows are gone; AdjustSeats has already
            ' closed the seat each removed player left.
            SetupSeating()
        End If
    End Sub

    ''' <summary>
    ''' True as soon as any row's name column equals Name; an empty grid gives False.
    ''' </summary>
    Private Function IsPlayerInTournament(ByVal Name As String) As Boolean
        Dim I As Integer

        For I = 1 To Me.GridGamePlayers.Rows.Count
            If Me.GridGamePlayers.Rows(I - 1).Cells(0).Value = Name Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Runs after the user leaves an edited cell. Status edits in column 12 keep the ranks
    ''' consistent, table edits in column 8 check the table and reset the seat, and any edit from
    ''' column 8 onward redraws the seating.
    ''' </summary>
    Private Sub GridGamePlayers_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        'Status - change rank
        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            ' Putting a busted player back in: everyone who busted after them moves back one
            ' place, then their rank is cleared. Example: ranks 10, 9 and 8 with the rank-9 player
            ' set back to In: rank 8 becomes 9, rank 10 stays, and the next bust is given 8.
            If Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "In" Then
                'Change ranks if necessary
                If Me.GridGamePlayers.Rows(e.RowIndex).Cells(13).Value > 0 Then
                    I = Me.GridGamePlayers.Rows(e.RowIndex).Cells(13).Value
                    'Change rank and status for all following
                    For J = 1 To Me.GridGamePlayers.Rows.Count
                        If Me.GridGamePlayers.Rows(J - 1).Cells(13).Value < I And Me.GridGamePlayers.Rows(J - 1).Cells(13).Value <> 0 Then
                            Me.GridGamePlayers.Rows(J - 1).Cells(13).Value = Me.GridGamePlayers.Rows(J - 1).Cells(13).Value + 1
                        End If
                    Next
                End If
                Me.GridGamePlayers.Rows(e.RowIndex).Cells(13).Value = 0
            ElseIf Me.GridGamePlayers.Rows(e.RowIndex).Cells(13).Value = 0 Then    'Out - change last rank to out (not need to check if last player is being changed to out)
                ' Only a player not ranked yet is ranked, so leaving a busted player's status cell
                ' keeps their rank. GetNumPlayersOut already counts this row as "Out", so the first
                ' bust in a 10-player field gets 10 - 1 + 1 = 10, the next 9, and so on. Ranks count
                ' down from the field size.
                Me.GridGamePlayers.Rows(e.RowIndex).Cells(13).Value = Me.GridGamePlayers.Rows.Count - Me.GetNumPlayersOut + 1
                ' Counts the rows that now hold a rank, the one just ranked included.
                K = 0
                For J = 1 To Me.GridGamePlayers.Rows.Count
                    If Me.GridGamePlayers.Rows(J - 1).Cells(13).Value <> 0 Then K = K + 1
                Next
                'since a player has the last rank, the only cell that is not ranked is the newly changed out one.  K should then
                'be the number of available players (not busted) = number of rank.  If it is, we want to check the bubble.
                If K = Me.GridGamePlayers.Rows.Count - 1 Then
                    ' When exactly one row is still unranked, that player is the last one left and
                    ' is set to Out with rank 1. Example: three players with ranks 3 and 2 give
                    ' the third rank 1.
                    For J = 1 To Me.GridGamePlayers.Rows.Count
                        If Me.GridGamePlayers.Rows(J - 1).Cells(13).Value = 0 Then
                            Me.GridGamePlayers.Rows(J - 1).Cells(12).Value = "Out"
                            Me.GridGamePlayers.Rows(J - 1).Cells(13).Value = 1
                        End If
                    Next
                End If
            End If
        End If

        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then   'table changed, all players in tournament will have  table number, remove that
            ' Each failed check unseats the row through ZeroSeatAndAdjust: text that is not a
            ' number, 0, a table above the table count, or a full table. A table that passes gets
            ' seat 0, so SetupSeating below picks a fresh seat there.
            If IsNumeric(Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                If Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value <> 0 Then
                    If Me.ValidTable(Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        If Me.RoomAtTable(Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                            Me.GridGamePlayers.Rows(e.RowIndex).Cells(14).Value = 0
                        Else
                            MsgBox("Table number " & System.Convert.ToInt64(Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) & " is full.  Choose another table.", MsgBoxStyle.OkOnly, "Table full")
                            Me.ZeroSeatAndAdjust(e.RowIndex)
                        End If
                    Else
                        Me.ZeroSeatAndAdjust(e.RowIndex)
                    End If
                Else
                    Me.ZeroSeatAndAdjust(e.RowIndex)
                End If
            Else
                Me.ZeroSeatAndAdjust(e.RowIndex)
            End If
            'make the table of the changed row whole if a decimal was entered, truncated as in ValidTable
            Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = System.Convert.ToString(Math.Truncate(System.Convert.ToDecimal(Me.GridGamePlayers.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)))
        End If

        ' Column 8 and every column to its right, including buy-in, status, rank and seat, trigger
        ' a redraw, since SetupSeating passes the status along with the name and seat.
        If e.ColumnIndex >= 8 And e.RowIndex >= 0 Then   'table/seat changed, adjust seating
            Me.SetupSeating()
        End If
    End Sub

    ''' <summary>
    ''' Unseats one row, table and seat both 0, then closes the gap that row left at its old table.
    ''' </summary>
    Private Sub ZeroSeatAndAdjust(ByVal RowNum As Integer)
        Me.GridGamePlayers.Rows(RowNum).Cells(8).Value = 0
        Me.GridGamePlayers.Rows(RowNum).Cells(14).Value = 0
        Me.AdjustSeats()
    End Sub

    ''' <summary>
    ''' For each table, finds how far the seats run without a gap from 1, then moves every seat
    ''' above the first gap down by one. Example: seats 1, 2, 4 and 5 at table 1 give MaxSeat 2, and
    ''' 4 and 5 become 3 and 4. A gap wider than one seat shrinks by one per call.
    ''' </summary>
    Private Sub AdjustSeats()
        'If a player changes seat or is removed from a seat, adjust seating
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim MaxSeat As Integer

        For I = 1 To Me.MyControlArray.Count
            MaxSeat = 0
            ' The scan repeats once per row because one pass extends the run only as far as the
            ' rows happen to be in seat order; rows holding seats 3, 2, 1 need three passes, one
            ' seat each.
            For J = 1 To Me.GridGamePlayers.Rows.Count
                For K = 1 To Me.GridGamePlayers.Rows.Count
                    If Me.GridGamePlayers.Rows(K - 1).Cells(8).Value = I And _
                            Me.GridGamePlayers.Rows(K - 1).Cells(14).Value = MaxSeat + 1 Then
                        MaxSeat = Me.GridGamePlayers.Rows(K - 1).Cells(14).Value
                    End If
                Next
            Next
            For K = 1 To Me.GridGamePlayers.Rows.Count
                If Me.GridGamePlayers.Rows(K - 1).Cells(8).Value = I Then
                    ' Rows at this table with seat 0 stay as they are; only seats past MaxSeat + 1
                    ' move.
                    If Me.GridGamePlayers.Rows(K - 1).Cells(14).Value > MaxSeat + 1 Then
                        Me.GridGamePlayers.Rows(K - 1).Cells(14).Value = Me.GridGamePlayers.Rows(K - 1).Cells(14).Value - 1
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Commits a pending edit at once, so ticking a check box raises CellValueChanged right away
    ''' instead of when the user leaves the cell; the money totals below depend on that.
    ''' </summary>
    Private Sub GridGamePlayers_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridGamePlayers.CurrentCellDirtyStateChanged
        If Me.GridGamePlayers.IsCurrentCellDirty Then
            Me.GridGamePlayers.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Recounts a money total over all rows when a buy-in, rebuy or add-on box changes. Example: 7
    ''' ticked buy-ins with DataUnit.BuyinDollar at 20 show $140. Empty cells compare as False and
    ''' add nothing.
    ''' </summary>
    Private Sub GridGamePlayers_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridGamePlayers.CellValueChanged
        Dim I As Integer
        Dim TotalBuyin As Integer
        Dim J As Integer
        Dim TotalRebuy As Integer
        Dim K As Integer
        Dim TotalAddon As Integer

        If e.ColumnIndex = 9 And e.RowIndex >= 0 Then
            TotalBuyin = 0
            'Loop thru all rows to add total
            For I = 0 To Me.GridGamePlayers.Rows.Count - 1
                If Me.GridGamePlayers.Rows(I).Cells(e.ColumnIndex).Value = True Then
                    TotalBuyin = TotalBuyin + DataUnit.BuyinDollar
                End If
            Next
            Me.TextBoxBuyIn.Text = "$" & TotalBuyin
        End If
        If e.ColumnIndex = 10 And e.RowIndex >= 0 Then
            TotalRebuy = 0
            'Loop thru all rows to add total
            For J = 0 To Me.GridGamePlayers.Rows.Count - 1
                If Me.GridGamePlayers.Rows(J).Cells(e.ColumnIndex).Value = True Then
                    TotalRebuy = TotalRebuy + DataUnit.RebuyDollar
                End If
            Next
            Me.TextBoxRebuy.Text = "$" & TotalRebuy
        End If
        If e.ColumnIndex = 11 And e.RowIndex >= 0 Then
            TotalAddon = 0
            'Loop thru all rows to add total
            For K = 0 To Me.GridGamePlayers.Rows.Count - 1
                If Me.GridGamePlayers.Rows(K).Cells(e.ColumnIndex).Value = True Then
                    TotalAddon = TotalAddon + DataUnit.AddonDollar
                End If
            Next
            Me.TextBoxAddOn.Text = "$" & TotalAddon
        End If
    End Sub

    ''' <summary>
    ''' Counts rows whose status is exactly "Out"; GridGamePlayers_CellValidated uses it to give the
    ''' next bust its rank.
    ''' </summary>
    Private Function GetNumPlayersOut() As Integer
        Dim I As Integer
        Dim Count As Integer

        Count = 0
        For I = 1 To Me.GridGamePlayers.Rows.Count
            If Me.GridGamePlayers.Rows(I - 1).Cells(12).Value = "Out" Then Count = Count + 1
        Next
        Return Count
    End Function

    ''' <summary>
    ''' Accepts text that reads as a number whose whole part is no more than the table count.
    ''' Example: with 4 tables, "3.9" gives 3 and passes, "5" fails, and text that is not a number
    ''' fails.
    ''' </summary>
    Private Function ValidTable(ByVal StrTableNum As String) As Boolean
        Dim TableNum As Integer

        If IsNumeric(StrTableNum) Then
            TableNum = System.Convert.ToInt32(Math.Truncate(System.Convert.ToDecimal(StrTableNum)))
            If TableNum <= Me.MyControlArray.Count Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Counts rows set to TableNum, the row just edited included since its cell already holds the
    ''' new value. Example: 20 players at table 2 plus one more moved there make 21, so the table
    ''' counts as full; the 20th player still fits.
    ''' </summary>
    Private Function RoomAtTable(ByVal TableNum As Integer) As Boolean
        Dim I As Integer
        Dim Count As Integer

        'rturns false if num player at table reached 20.  true otherwise

        Count = 0
        For I = 1 To Me.GridGamePlayers.Rows.Count
            If Me.GridGamePlayers.Rows(I - 1).Cells(8).Value = TableNum Then Count = Count + 1
        Next

        If Count > 20 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Redraws all tables from the grid: clears the panel images, then adds each row with a table
    ''' above 0 in grid row order. Rows with seat 0 first get the lowest free seat from FindASeat,
    ''' so unseated players are seated in row order.
    ''' </summary>
    Private Sub SetupSeating()
        Dim I As Integer

        Me.MyControlArray.ClearTableImages()

        For I = 1 To Me.GridGamePlayers.Rows.Count
            If Me.GridGamePlayers.Rows(I - 1).Cells(8).Value > 0 Then

                If Me.GridGamePlayers.Rows(I - 1).Cells(14).Value = 0 Then
                    Me.FindASeat(I, Me.GridGamePlayers.Rows(I - 1).Cells(8).Value)
                End If

                'add player a panel at table dictated by grid
                Me.MyControlArray.AddPlayer(Me.GridGamePlayers.Rows(I - 1).Cells(14).Value & ". " & _
                                            Me.GridGamePlayers.Rows(I - 1).Cells(0).Value, _
                                            Me.GridGamePlayers.Rows(I - 1).Cells(8).Value, _
                                            Me.GridGamePlayers.Rows(I - 1).Cells(12).Value)

            End If

        Next
    End Sub

    ''' <summary>
    ''' Gives the row the first free seat at AtTable. Seats are counted up from 1 while each next
    ''' number is taken, so seats 1, 2 and 4 give Seat 2 and the row gets seat 3; an empty table
    ''' gives seat 1. The outer loop repeats the scan so rows out of seat order still count, as in
    ''' AdjustSeats.
    ''' </summary>
    Private Sub FindASeat(ByVal rowNum As Integer, ByVal AtTable As Integer)

        'Row = row number of player who table number has been set (or changed)
        'AtTable = table of table number

        Dim Seat As Integer
        Dim I As Integer
        Dim J As Integer

        'find highest seat number, record value in seat
        Seat = 0
        For I = 1 To Me.GridGamePlayers.Rows.Count
            For J = 1 To Me.GridGamePlayers.Rows.Count
                If Me.GridGamePlayers.Rows(J - 1).Cells(8).Value = AtTable Then
                    If Me.GridGamePlayers.Rows(J - 1).Cells(14).Value = Seat + 1 Then Seat = Me.GridGamePlayers.Rows(J - 1).Cells(14).Value
                End If
            Next
        Next
        'set seat in grid
        Me.GridGamePlayers.Rows(rowNum - 1).Cells(14).Value = Seat + 1

    End Sub

    ''' <summary>
    ''' Seats every player whose table is 0, one at a time, each pass choosing a table and then a
    ''' random unseated player for it.
    ''' </summary>
    Private Sub ButtonAutoSeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAutoSeat.Click
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim M As Integer
        Dim PossibleSeats() As Integer
        Dim Loopint = 20
        Dim NumPossibilities As Integer
        ' One generator for all passes: a new one each pass may take the same time seed.
        Dim Random As New Random()

        ' Loopint is the number of unseated rows found on the latest pass; the loop ends on the
        ' pass that finds none, or when no table qualifies.
        Do Until Loopint = 0
            'find table with most players left
            L = 20  'max num of player at table
            M = 0
            ' FindNextPlayerPos is asked about each table from last to first; the smallest nonzero
            ' answer up to 20 wins, and because <= lets a later, lower-numbered table replace an
            ' equal one, ties go to the lowest table number. M holds the winner as a 1-based table
            ' number, 0 when none qualified.
            For K = Me.MyControlArray.Count - 1 To 0 Step -1
                J = Me.MyControlArray.FindNextPlayerPos(K) 'find min available seat at table K
                If J <= L And J <> 0 Then
                    L = J
                    M = K + 1
                End If
            Next

            If M = 0 Then
                MsgBox("All tables are full.", MsgBoxStyle.OkOnly, "Table full")
                Loopint = 0
            Else
                'find all empty seats in grid
                ReDim Preserve PossibleSeats(0)
                ' Row indexes with table 0 are collected into PossibleSeats; the list is rebuilt
                ' each pass because the previous pass seated one of them.
                NumPossibilities = 0
                For K = 0 To Me.GridGamePlayers.Rows.Count - 1
                    If Me.GridGamePlayers.Rows(K).Cells(8).Value = 0 Then
                        NumPossibilities = NumPossibilities + 1
                        ReDim Preserve PossibleSeats(NumPossibilities - 1)
                        PossibleSeats(NumPossibilities - 1) = K
                    End If
                Next

                'pick random seat in valid list and set player to table seat i
                Loopint = NumPossibilities
                ' Random.Next(0, n) returns 0 to n - 1, a valid index into PossibleSeats.
                If Loopint <> 0 Then
                    I = Random.Next(0, Loopint)
                    ' Stores the table as text like the other seating code; SetupSeating then
                    ' gives the row a seat if its seat is 0.
                    Me.GridGamePlayers.Rows(PossibleSeats(I)).Cells(8).Value = System.Convert.ToString(M)
                    Me.SetupSeating()
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Unseats every player after confirmation; the table is stored as the text "0" and the seat as
    ''' 0, so the redraw leaves every table empty.
    ''' </summary>
    Private Sub ButtonClearSeating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearSeating.Click
        Dim I As Integer
        Dim rpt As MsgBoxResult

        rpt = MsgBox("Would like to unseat all players from the tables?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")
        If rpt = MsgBoxResult.Yes Then
            For I = 1 To Me.GridGamePlayers.Rows.Count
                Me.GridGamePlayers.Rows(I - 1).Cells(8).Value = "0"
                Me.GridGamePlayers.Rows(I - 1).Cells(14).Value = 0
            Next
            Me.SetupSeating()
        End If
    End Sub

    Private Sub GridGamePlayers_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridGamePlayers.Sorted
        ' Panels are filled in grid row order, so any sort redraws the seating.
        Me.SetupSeating()
    End Sub

    Private Sub GridGamePlayers_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridGamePlayers.ColumnHeaderMouseClick
        ' A click on the table header sorts by table and then seat with RowComparer instead of the
        ' default sort on the cell text.
        If e.ColumnIndex = 8 Then
            Me.GridGamePlayers.Sort(New RowComparer())
        End If
    End Sub

    ''' <summary>
    ''' Orders rows numerically by table and, within a table, by seat; CInt is needed because table
    ''' cells may hold text, where "10" would sort before "2". Example: table 2 seat 3 against table
    ''' 2 seat 1 ties on table, then 3 against 1 gives a positive result, so seat 1 comes first;
    ''' unseated rows with table 0 come before all others.
    ''' </summary>
    Private Class RowComparer
        Implements System.Collections.IComparer
        'Seat comparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements System.Collections.IComparer.Compare

            Dim RowX As DataGridViewRow
            Dim RowY As DataGridViewRow
            Dim CompareResult As Integer

            RowX = CType(x, DataGridViewRow)
            RowY = CType(y, DataGridViewRow)
            CompareResult = CInt(RowX.Cells(8).Value).CompareTo(CInt(RowY.Cells(8).Value))
            If CompareResult = 0 Then
                CompareResult = CInt(RowX.Cells(14).Value).CompareTo(CInt(RowY.Cells(14).Value))
            End If

            Return CompareResult
        End Function
    End Class

    ''' <summary>
    ''' Builds an HTML contact list of AllPlayersArray, shows it in the preview form's Browser and
    ''' disposes the form once it is closed.
    ''' </summary>
    Private Sub ButtonReportAvailPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReportAvailPlayers.Click
        Dim I As Integer
        Dim StrPreview As String
        Dim FrmPreview As FormReportPreview
        Dim StrCity As String

        FrmPreview = New FormReportPreview
        FrmPreview.Text = "Big Slick Pro - Available Players Contact List"
        StrPreview = "<head><title>Big Slick Pro - Available Players Contact List</title></head>" & _
                     "<body><H1><font face='Bookman Old Style' color='#C68E17'><i>Big Slick Pro</i></font></H1><H2><font color='#827839'><i>Available Players Contact List</i></font></H2><br>"
        StrPreview = StrPreview & "<Table><tr width='100%'><td width='200px'>&nbsp;</td><td width='50px'>&nbsp;</td><td width='200px'>&nbsp;</td><td width='60px'>&nbsp;</td><td width='300px'>&nbsp;</td></tr>"
        For I = 0 To Me.AllPlayersArray.Count - 1
            StrCity = Me.AllPlayersArray(I).City
            ' City, province and country are joined with ", " only between non-empty parts.
            ' Example: an empty city, province "P" and country "C" give "P, C"; a city alone gives
            ' just the city.
            If StrCity <> "" And Me.AllPlayersArray(I).Prov <> "" Then StrCity = StrCity & ", "
            If Me.AllPlayersArray(I).Prov <> "" Then StrCity = StrCity & Me.AllPlayersArray(I).Prov
            If StrCity <> "" And Me.AllPlayersArray(I).Country <> "" Then StrCity = StrCity & ", "
            If Me.AllPlayersArray(I).Country <> "" Then StrCity = StrCity & Me.AllPlayersArray(I).Country
            ' Player values are HTML-encoded so characters such as < or & in a name show as text
            ' instead of changing the markup; each player takes three rows plus a rule row.
            StrPreview = StrPreview & "<tr><td>" & System.Net.WebUtility.HtmlEncode(Me.AllPlayersArray(I).Name) & "</td><td><i>Phone:</i></td><td>" & System.Net.WebUtility.HtmlEncode(Me.AllPlayersArray(I).Phone) & _
                         "</td><td><i>Address:</i></td><td>" & System.Net.WebUtility.HtmlEncode(Me.AllPlayersArray(I).Street) & "</td></tr><tr><td>&nbsp;</td><td><i>Cell:</i></td><td>" & System.Net.WebUtility.HtmlEncode(Me.AllPlayersArray(I).Cell) & _
                         "</td><td>&nbsp;</td><td>" & System.Net.WebUtility.HtmlEncode(StrCity) & "</td></tr><tr><td>&nbsp;</td><td><i>Email:</i></td><td>" & System.Net.WebUtility.HtmlEncode(Me.AllPlayersArray(I).Email) & "</td><td>&nbsp;</td><td>" & _
                         System.Net.WebUtility.HtmlEncode(Me.AllPlayersArray(I).Postal) & "</td></tr><tr><td colSpan='5'><hr></td></tr>"
        Next
        StrPreview = StrPreview & "</Table></body>"
        FrmPreview.Browser.DocumentText = StrPreview
        FrmPreview.ShowDialog()
        FrmPreview.Dispose()
    End Sub

    Private Sub ButtonReportTournPlayers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonReportTournPlayers.Click
        Dim I As Integer
        Dim StrPreview As String
        Dim FrmPreview As FormReportPreview
        Dim StrCity As String

        ' RememberInfo first copies the grid into DataUnit.Players, so the report shows the
        ' current edits.
        RememberInfo()

        FrmPreview = New FormReportPreview
        FrmPreview.Text = "Big Slick Pro - Tournament Players Contact List"
        StrPreview = "<head><title>Big Slick Pro - Tournament Players Contact List</title></head><body><H1><font face='Bookman Old Style' color='#C68E17'><i>Big Slick Pro</i></font></H1><H2><font color='#827839'><i>Tournament Players Contact List</i></font></H2>" & _
                     DataUnit.FileBigSlickINI & "<br><br><br>"
        StrPreview = StrPreview & "<Table><tr width='100%'><td width='200px'>&nbsp;</td><td width='50px'>&nbsp;</td><td width='200px'>&nbsp;</td><td width='60px'>&nbsp;</td><td width='300px'>&nbsp;</td></tr>"

        'Store players information
        For I = 0 To DataUnit.NumPlayers - 1
            ' The same city, province and country joining as in the available-players report.
            StrCity = DataUnit.Players(I).City
            If StrCity <> "" And DataUnit.Players(I).Prov <> "" Then StrCity = StrCity & ", "
            If DataUnit.Players(I).Prov <> "" Then StrCity = StrCity & DataUnit.Players(I).Prov
            If StrCity <> "" And DataUnit.Players(I).Country <> "" Then StrCity = StrCity & ", "
            If DataUnit.Players(I).Country <> "" Then StrCity = StrCity & DataUnit.Players(I).Country
            StrPreview = StrPreview & "<tr><td>" & System.Net.WebUtility.HtmlEncode(DataUnit.Players(I).Name) & "</td><td><i>Phone:</i></td><td>" & System.Net.WebUtility.HtmlEncode(DataUnit.Players(I).Phone) & _
                         "</td><td><i>Address:</i></td><td>" & System.Net.WebUtility.HtmlEncode(DataUnit.Players(I).Street) & "</td></tr><tr><td>&nbsp;</td><td><i>Cell:</i></td><td>" & _
                         System.Net.WebUtility.HtmlEncode(DataUnit.Players(I).Cell) & _
                         "</td><td>&nbsp;</td><td>" & System.Net.WebUtility.HtmlEncode(StrCity) & "</td></tr><tr><td>&nbsp;</td><td><i>Email:</i></td><td>" & _
                         System.Net.WebUtility.HtmlEncode(DataUnit.Players(I).Email) & "</td><td>&nbsp;</td><td>" & _
                         System.Net.WebUtility.HtmlEncode(DataUnit.Players(I).Postal) & "</td></tr><tr><td colSpan='5'><hr></td></tr>"
        Next
        StrPreview = StrPreview & "</Table></body>"

        FrmPreview.Browser.DocumentText = StrPreview
        FrmPreview.ShowDialog()
        FrmPreview.Dispose()
    End Sub

    Private Sub ButtonSeating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSeating.Click
        Dim StrPreview As String
        Dim FrmPreview As FormReportPreview
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim StrArrSeats() As String

        'sort players and remember game info
        Me.GridGamePlayers.Sort(New RowComparer())
        ' Sorting with RowComparer before RememberInfo puts both the grid and DataUnit.Players in
        ' table and seat order, so each table's list below comes out by seat.
        RememberInfo()

        FrmPreview = New FormReportPreview
        FrmPreview.Text = "Big Slick Pro - Tournament Seating Report"
        ReDim StrArrSeats(0)
        StrPreview = "<head><title>Big Slick Pro - Tournament Seating Report</title></head><body><H1><font face='Bookman Old Style' color='#C68E17'><i>Big Slick Pro</i></font></H1><H2><font color='#827839'><i>Tournament Seating Report</i></font></H2>" & _
                     DataUnit.FileBigSlickINI & "<br><br><br>"
        'Store tables info
        For I = 0 To DataUnit.NumTables - 1
            J = 0
            ' Slot 0 stays empty, so each table's section starts with a blank line and entries
            ' fill slots 1 to J. Example: table 2 with seats 1 and 2 prints the heading, an empty
            ' line, then "1. name" and "2. name".
            ReDim StrArrSeats(0)
            For K = 0 To Me.GridGamePlayers.Rows.Count - 1
                ' Every table from 1 to DataUnit.NumTables gets a heading even when nobody sits
                ' there; column 8 may hold text and is compared late-bound with I + 1.
                If Me.GridGamePlayers.Rows(K).Cells(8).Value = I + 1 Then
                    J = J + 1
                    ReDim Preserve StrArrSeats(J)
                    StrArrSeats(J) = Me.GridGamePlayers.Rows(K).Cells(14).Value & ". " & System.Net.WebUtility.HtmlEncode(Me.GridGamePlayers.Rows(K).Cells(0).Value)
                End If
            Next
            StrPreview = StrPreview & "<H2>Table " & I + 1 & "</h2>"
            For L = 0 To StrArrSeats.Count - 1
                StrPreview = StrPreview & StrArrSeats(L) & "<br>"
            Next
            StrPreview = StrPreview & "<br><br>"
        Next
        StrPreview = StrPreview & "</body>"
        FrmPreview.Browser.DocumentText = StrPreview
        FrmPreview.ShowDialog()
        FrmPreview.Dispose()
    End Sub

    Private Sub ButtonReportStandings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReportStandings.Click
        Dim I As Integer
        Dim StrPreview As String
        Dim FrmPreview As FormReportPreview

        'sort players by rank
        Me.GridGamePlayers.Sort(Me.GridGamePlayers.Columns(13), System.ComponentModel.ListSortDirection.Ascending)
        ' The ascending rank sort puts players still in, rank 0, first and then #1, #2 and so on;
        ' RememberInfo then stores the roster in that order.
        RememberInfo()

        FrmPreview = New FormReportPreview
        FrmPreview.Text = "Big Slick Pro - Tournament Standings Report"
        StrPreview = "<head><title>Big Slick Pro - Tournament Standings Report</title></head><body><H1><font face='Bookman Old Style' color='#C68E17'><i>Big Slick Pro</i></font></H1><H2><font color='#827839'><i>Tournament Standings Report</i></font></H2>" & _
                     DataUnit.FileBigSlickINI & "<br><br><br>"
        StrPreview = StrPreview & "<Table><tr width='100%'><td width='100px'><b><i>Standing</i></b></td><td width='300'><b><i>Player</i></b></td></tr>" & _
                                  "<tr><td colSpan='2'><hr></td></tr>"

        'Store players information
        For I = 0 To Me.GridGamePlayers.Rows.Count - 1
            ' Rank 0 means the player is still in the game and prints as Not placed; any other
            ' rank prints as #n.
            If Me.GridGamePlayers.Rows(I).Cells(13).Value = 0 Then
                StrPreview = StrPreview & "<tr><td>Not placed</td><td>" & _
                             System.Net.WebUtility.HtmlEncode(Me.GridGamePlayers.Rows(I).Cells(0).Value) & "</td></tr>"
            Else
                StrPreview = StrPreview & "<tr><td>#" & Me.GridGamePlayers.Rows(I).Cells(13).Value & "</td><td>" & _
                             System.Net.WebUtility.HtmlEncode(Me.GridGamePlayers.Rows(I).Cells(0).Value) & "</td></tr>"
            End If
        Next
        StrPreview = StrPreview & "</Table></body>"

        FrmPreview.Browser.DocumentText = StrPreview
        FrmPreview.ShowDialog()
        FrmPreview.Dispose()
    End Sub

End Class
