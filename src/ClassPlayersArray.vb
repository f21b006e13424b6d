''' <summary>
''' Keeps an ordered list of table panels, each built at run time inside a host panel by copying a
''' sample panel's size, colors and child styling, with one table-number label, add and remove
''' buttons, and twenty player labels looked up later by name. AddNewTablePanel appends a panel,
''' lays it out in a four-column grid, wires its buttons back to the click handlers and calls
''' SetupButtons so only the last panel shows its buttons. The remove handler asks for confirmation,
''' then drops and disposes the last panel. Both handlers raise TableNumChange with the resulting
''' count. AddPlayer fills the first empty player label on a table, found by FindNextPlayerPos, and
''' ClearTableImages blanks every player label.
''' </summary>
Public Class ClassPlayersArray
    Inherits System.Collections.CollectionBase

    ''' <summary>
    ''' Container that receives every panel built by AddNewTablePanel. Remove takes panels back out
    ''' of its Controls before disposing them.
    ''' </summary>
    Private ReadOnly HostPanel As Panel
    ''' <summary>
    ''' Template panel. Its size, colors, background image and the styling of its named child
    ''' controls are copied onto each new table panel; it is never added to the list itself.
    ''' </summary>
    Private ReadOnly SamplePanel As Panel

    ''' <summary>
    ''' Typed view of the underlying list. The index is zero-based, so table N, whose panel Tag is
    ''' N, sits at index N - 1.
    ''' </summary>
    Default Public Readonly Property Item(ByVal Index As Integer) As Panel
        Get
            Return CType(Me.List(Index), Panel)
        End Get
    End Property

    ''' <summary>
    ''' Only stores the host and the template. No panel exists until the caller runs
    ''' AddNewTablePanel, so the methods that index the list fail on an empty collection.
    ''' </summary>
    Public Sub New(ByVal host As Panel, ByVal aSamplePanel As Panel)
        Me.HostPanel = host
        Me.SamplePanel = aSamplePanel
    End Sub

    ''' <summary>
    ''' Wired to every panel's remove button, but it always takes off the last panel, not the one
    ''' clicked. SetupButtons shows the remove button only on the last panel, so the clicked one is
    ''' the one removed. TableNumChange is raised even when the user declines the prompt, carrying
    ''' the unchanged count.
    ''' </summary>
    Public Sub ButtonSubClickHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Remove()
        RaiseEvent TableNumChange(Me.Count)
    End Sub

    ''' <summary>
    ''' Wired to every panel's add button. It always appends at the end, copying the template held
    ''' in the field, then reports the new count through TableNumChange.
    ''' </summary>
    Public Sub ButtonAddClickHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.AddNewTablePanel(Me.SamplePanel)
        RaiseEvent TableNumChange(Me.Count)
    End Sub

    ''' <summary>
    ''' Only the last panel shows its buttons; every earlier panel hides both. A lone panel shows
    ''' only add, so the last table can't be removed, and a thousandth panel shows only remove,
    ''' which caps the list at 1000. For example, with Count = 3, panels 0 and 1 hide both buttons
    ''' and panel 2 shows both. Must run after every append or removal, because the previous last
    ''' panel still has its buttons visible.
    ''' </summary>
    Public Sub SetupButtons()
        For I As Integer = 0 To Me.Count - 1
            ' Checked before the general last-panel branch so that a single panel never offers a
            ' remove button.
            If I = 0 And Me.Count = 1 Then
                SetAddButtonVisible(I, True)
                SetSubButtonVisible(I, False)
            ElseIf I = 999 And Me.Count = 1000 Then
                SetAddButtonVisible(I, False)
                SetSubButtonVisible(I, True)
            ElseIf I = Me.Count - 1 Then
                SetAddButtonVisible(I, True)
                SetSubButtonVisible(I, True)
            Else
                SetAddButtonVisible(I, False)
                SetSubButtonVisible(I, False)
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Blanks all twenty player labels on every panel while keeping the panels and their
    ''' table-number labels. Afterwards FindNextPlayerPos returns 1 for every table, so later
    ''' AddPlayer calls refill each table from the top.
    ''' </summary>
    Public Sub ClearTableImages()
        For I As Integer = 0 To Me.Count - 1
            ' Each label is found by the Name assigned in AddNewTablePanel through IndexOfKey, so
            ' renaming those labels there breaks this lookup and the ones in AddPlayer and
            ' FindNextPlayerPos.
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel1")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel2")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel3")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel4")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel5")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel6")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel7")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel8")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel9")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel10")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel11")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel12")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel13")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel14")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel15")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel16")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel17")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel18")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel19")), Label).Text = ""
            CType(Me.List(I).Controls.Item(Me.List(I).Controls.IndexOfKey("PlayerLabel20")), Label).Text = ""
        Next I
    End Sub

    ''' <summary>
    ''' tablenum is one-based here, while FindNextPlayerPos and the other index-taking methods are
    ''' zero-based. A value of 0 is treated as "no table" and ignored. Names fill the first blank
    ''' slot, so a slot blanked in the middle is reused before later ones.
    ''' </summary>
    Public Sub AddPlayer(ByVal PlayerName As String, ByVal tablenum As Integer, ByVal Status As String)
        If tablenum = 0 Then Exit Sub
        ' Converts the table number to a list index, e.g. table 3 becomes index 2, before
        ' FindNextPlayerPos and the lookups below use it.
        tablenum -= 1
        Dim PlayerLabelNum As Integer = FindNextPlayerPos(tablenum)
        ' Placeholder label. When FindNextPlayerPos returns 0 because all twenty slots are taken,
        ' no case below matches and the name and color go onto this label, which belongs to no
        ' panel, so nothing on screen changes.
        Dim playerLabel As New Label
        ' Maps the slot number to the label named "PlayerLabel" plus that number; slot 7 selects
        ' "PlayerLabel7".
        Select Case PlayerLabelNum
            Case 1
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel1"))
            Case 2
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel2"))
            Case 3
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel3"))
            Case 4
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel4"))
            Case 5
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel5"))
            Case 6
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel6"))
            Case 7
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel7"))
            Case 8
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel8"))
            Case 9
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel9"))
            Case 10
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel10"))
            Case 11
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel11"))
            Case 12
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel12"))
            Case 13
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel13"))
            Case 14
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel14"))
            Case 15
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel15"))
            Case 16
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel16"))
            Case 17
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel17"))
            Case 18
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel18"))
            Case 19
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel19"))
            Case 20
                playerLabel = Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel20"))
        End Select
        playerLabel.Text = PlayerName
        ' Only the exact, case-sensitive string "In" gives white text. Any other status, including
        ' an empty one, gives black.
        If Status = "In" Then
            playerLabel.ForeColor = Color.White
        Else
            playerLabel.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Takes a zero-based list index and returns the one-based number of the first player label
    ''' whose text is empty, checking labels 1 through 20 in order. It returns 0 when all twenty
    ''' hold text. Example: with labels 1 and 2 filled and 3 blank, the result is 3.
    ''' </summary>
    Public Function FindNextPlayerPos(ByVal tablenum As Integer) As Integer
        If CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel1")), Label).Text = "" Then
            Return 1
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel2")), Label).Text = "" Then
            Return 2
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel3")), Label).Text = "" Then
            Return 3
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel4")), Label).Text = "" Then
            Return 4
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel5")), Label).Text = "" Then
            Return 5
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel6")), Label).Text = "" Then
            Return 6
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel7")), Label).Text = "" Then
            Return 7
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel8")), Label).Text = "" Then
            Return 8
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel9")), Label).Text = "" Then
            Return 9
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel10")), Label).Text = "" Then
            Return 10
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel11")), Label).Text = "" Then
            Return 11
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel12")), Label).Text = "" Then
            Return 12
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel13")), Label).Text = "" Then
            Return 13
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel14")), Label).Text = "" Then
            Return 14
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel15")), Label).Text = "" Then
            Return 15
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel16")), Label).Text = "" Then
            Return 16
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel17")), Label).Text = "" Then
            Return 17
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel18")), Label).Text = "" Then
            Return 18
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel19")), Label).Text = "" Then
            Return 19
        ElseIf CType(Me.List(tablenum).Controls.Item(Me.List(tablenum).Controls.IndexOfKey("PlayerLabel20")), Label).Text = "" Then
            Return 20
        End If
        Return 0
    End Function

    ''' <summary>
    ''' index is zero-based. This replaces the "Table N" text set when the panel was built, where N
    ''' came from the count at creation time.
    ''' </summary>
    Public Sub SetTableNum(ByVal index As Integer, ByVal val As String)
        CType(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("LabelTableNum")), Label).Text = val
    End Sub

    ''' <summary>
    ''' Shows or hides the add button of the panel at the zero-based index. SetupButtons uses it to
    ''' keep add visible only on the last panel.
    ''' </summary>
    Public Sub SetAddButtonVisible(ByVal index As Integer, ByVal vis As Boolean)
        CType(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ButtonAdd")), Button).Visible = vis
    End Sub

    ''' <summary>
    ''' Shows or hides the remove button of the panel at the zero-based index. SetupButtons uses it
    ''' to keep remove visible only on the last panel.
    ''' </summary>
    Public Sub SetSubButtonVisible(ByVal index As Integer, ByVal vis As Boolean)
        CType(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ButtonSub")), Button).Visible = vis
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then detaches, disposes and forgets the last panel. With an empty
    ''' list no dialog appears and nothing changes.
    ''' </summary>
    Public Sub Remove()
        If Me.Count > 0 Then
            Dim result As MsgBoxResult = MsgBox("Would like to completely remove the selected table from the tournament?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")
            If result = MsgBoxResult.Yes Then
                ' All three steps use index Count - 1, so the panel must leave the host and be
                ' disposed before RemoveAt shrinks the list; calling RemoveAt first would make
                ' these calls reach the panel before it.
                Me.HostPanel.Controls.Remove(Me.Item(Me.Count - 1))
                Me.Item(Me.Count - 1).Dispose()
                Me.List.RemoveAt(Me.Count - 1)
                ' Restores the buttons on the new last panel, which were hidden while it was not
                ' last.
                Me.SetupButtons()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raised by both button handlers with Count after the add or remove, so listeners can react to
    ''' the number of tables.
    ''' </summary>
    Public Event TableNumChange(ByVal NewCount As Integer)

    ''' <summary>
    ''' The parameter shadows the field of the same name, so the template used is whatever the
    ''' caller passes; the add handler passes the stored one. Returns the new panel, which is
    ''' already in the list and in the host's controls.
    ''' </summary>
    Public Function AddNewTablePanel(ByVal SamplePanel As Panel) As Panel
        Dim panel As New Panel
        Dim NewTableNum As New Label
        Dim NewSubButton As New Button
        Dim NewAddButton As New Button
        Dim PlayerLabel1 As New Label
        Dim PlayerLabel2 As New Label
        Dim PlayerLabel3 As New Label
        Dim PlayerLabel4 As New Label
        Dim PlayerLabel5 As New Label
        Dim PlayerLabel6 As New Label
        Dim PlayerLabel7 As New Label
        Dim PlayerLabel8 As New Label
        Dim PlayerLabel9 As New Label
        Dim PlayerLabel10 As New Label
        Dim PlayerLabel11 As New Label
        Dim PlayerLabel12 As New Label
        Dim PlayerLabel13 As New Label
        Dim PlayerLabel14 As New Label
        Dim PlayerLabel15 As New Label
        Dim PlayerLabel16 As New Label
        Dim PlayerLabel17 As New Label
        Dim PlayerLabel18 As New Label
        Dim PlayerLabel19 As New Label
        Dim PlayerLabel20 As New Label
        ' Adding to the list first means Count already includes the new panel. The grid position,
        ' the Tag and the "Table N" text below all rely on that, so Count equals this table's
        ' one-based number.
        Me.List.Add(panel)
        Me.HostPanel.Controls.Add(panel)
        ' Only the player labels get names inside the loop. If the template has no child that
        ' matches the sample player name, the twenty labels stay unnamed and the name lookups
        ' elsewhere won't find them.
        panel.Controls.Add(NewSubButton)
        panel.Controls.Add(NewAddButton)
        panel.Controls.Add(NewTableNum)
        panel.Controls.Add(PlayerLabel1)
        panel.Controls.Add(PlayerLabel2)
        panel.Controls.Add(PlayerLabel3)
        panel.Controls.Add(PlayerLabel4)
        panel.Controls.Add(PlayerLabel5)
        panel.Controls.Add(PlayerLabel6)
        panel.Controls.Add(PlayerLabel7)
        panel.Controls.Add(PlayerLabel8)
        panel.Controls.Add(PlayerLabel9)
        panel.Controls.Add(PlayerLabel10)
        panel.Controls.Add(PlayerLabel11)
        panel.Controls.Add(PlayerLabel12)
        panel.Controls.Add(PlayerLabel13)
        panel.Controls.Add(PlayerLabel14)
        panel.Controls.Add(PlayerLabel15)
        panel.Controls.Add(PlayerLabel16)
        panel.Controls.Add(PlayerLabel17)
        panel.Controls.Add(PlayerLabel18)
        panel.Controls.Add(PlayerLabel19)
        panel.Controls.Add(PlayerLabel20)
        panel.Width = SamplePanel.Width
        panel.Height = SamplePanel.Height
        panel.BackColor = SamplePanel.BackColor
        panel.BackgroundImage = SamplePanel.BackgroundImage
        panel.BackgroundImageLayout = SamplePanel.BackgroundImageLayout
        ' Row index times 390 pixels, four panels per row. For the sixth panel, Count = 6, so (6 -
        ' 1) / 4 = 1.25 is truncated to 1, giving Top = 390.
        panel.Top = Math.Truncate((Me.Count - 1) / 4) * 390
        ' Column index times 270 pixels. For the sixth panel, (6 - 1) Mod 4 = 1, giving Left =
        ' 270, so it sits second in the second row.
        panel.Left = ((Me.Count - 1) Mod 4) * 270
        ' One-based table number, matching the "Table N" caption below.
        panel.Tag = Me.Count
        panel.Visible = True
        ' Each template child is matched by its sample name, and its styling is copied onto the
        ' matching new control. Template children with other names are ignored. A new control
        ' whose sample is absent keeps default appearance, and its buttons get no click handler.
        For Each Element As Control In SamplePanel.Controls
            ' The header copies the template label's look but always gets its own text, "Table "
            ' plus the one-based count, e.g. "Table 6".
            If Element.Name Is "SampleLabelTableNum" Then
                NewTableNum.Text = "Table " & Me.Count.ToString
                NewTableNum.ForeColor = Element.ForeColor
                NewTableNum.BackColor = Element.BackColor
                NewTableNum.Location = Element.Location
                NewTableNum.TextAlign = CType(Element, Label).TextAlign
                NewTableNum.Size = Element.Size
                NewTableNum.Font = Element.Font
            End If
            If Element.Name Is "SampleButtonSub" Then
                NewSubButton.BackColor = Element.BackColor
                NewSubButton.Location = Element.Location
                NewSubButton.Image = CType(Element, Button).Image
                NewSubButton.ImageAlign = CType(Element, Button).ImageAlign
                NewSubButton.FlatStyle = CType(Element, Button).FlatStyle
                NewSubButton.FlatAppearance.BorderSize = CType(Element, Button).FlatAppearance.BorderSize
                NewSubButton.FlatAppearance.MouseOverBackColor = CType(Element, Button).FlatAppearance.MouseOverBackColor
                NewSubButton.FlatAppearance.MouseDownBackColor = CType(Element, Button).FlatAppearance.MouseDownBackColor
                NewSubButton.Size = Element.Size
                ' Clicking this button always removes the last table through Remove, whichever
                ' panel the button sits on.
                AddHandler NewSubButton.Click, AddressOf ButtonSubClickHandler
            End If
            If Element.Name Is "SampleButtonAdd" Then
                NewAddButton.BackColor = Element.BackColor
                NewAddButton.Location = Element.Location
                NewAddButton.Image = CType(Element, Button).Image
                NewAddButton.ImageAlign = CType(Element, Button).ImageAlign
                NewAddButton.FlatStyle = CType(Element, Button).FlatStyle
                NewAddButton.FlatAppearance.BorderSize = CType(Element, Button).FlatAppearance.BorderSize
                NewAddButton.FlatAppearance.MouseOverBackColor = CType(Element, Button).FlatAppearance.MouseOverBackColor
                NewAddButton.FlatAppearance.MouseDownBackColor = CType(Element, Button).FlatAppearance.MouseDownBackColor
                NewAddButton.Size = Element.Size
                ' Clicking this button appends another panel copied from the stored template.
                AddHandler NewAddButton.Click, AddressOf ButtonAddClickHandler
            End If
            ' All twenty player labels copy the single sample label's style and left edge. Each is
            ' pushed down by (Tag - 1) times 15 pixels, so they stack in a column.
            If Element.Name Is "SampleLabelPlayer" Then
                PlayerLabel1.Tag = 1
                PlayerLabel1.Name = "PlayerLabel1"
                PlayerLabel1.Text = ""
                PlayerLabel1.ForeColor = Element.ForeColor
                PlayerLabel1.BackColor = Element.BackColor
                PlayerLabel1.Left = Element.Left
                ' Label 1 gets offset 0, so it sits exactly where the sample label sits in the
                ' template.
                PlayerLabel1.Top = Element.Top + (PlayerLabel1.Tag - 1) * 15
                PlayerLabel1.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel1.Size = Element.Size
                PlayerLabel1.Font = Element.Font
                PlayerLabel2.Tag = 2
                PlayerLabel2.Name = "PlayerLabel2"
                PlayerLabel2.Text = ""
                PlayerLabel2.ForeColor = Element.ForeColor
                PlayerLabel2.BackColor = Element.BackColor
                PlayerLabel2.Left = Element.Left
                ' Label 2 sits 15 pixels below label 1. The spacing is fixed, so a sample label
                ' taller than 15 pixels makes neighbours overlap.
                PlayerLabel2.Top = Element.Top + (PlayerLabel2.Tag - 1) * 15
                PlayerLabel2.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel2.Size = Element.Size
                PlayerLabel2.Font = Element.Font
                PlayerLabel3.Tag = 3
                PlayerLabel3.Name = "PlayerLabel3"
                PlayerLabel3.Text = ""
                PlayerLabel3.ForeColor = Element.ForeColor
                PlayerLabel3.BackColor = Element.BackColor
                PlayerLabel3.Left = Element.Left
                PlayerLabel3.Top = Element.Top + (PlayerLabel3.Tag - 1) * 15
                PlayerLabel3.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel3.Size = Element.Size
                PlayerLabel3.Font = Element.Font
                PlayerLabel4.Tag = 4
                PlayerLabel4.Name = "PlayerLabel4"
                PlayerLabel4.Text = ""
                PlayerLabel4.ForeColor = Element.ForeColor
                PlayerLabel4.BackColor = Element.BackColor
                PlayerLabel4.Left = Element.Left
                PlayerLabel4.Top = Element.Top + (PlayerLabel4.Tag - 1) * 15
                PlayerLabel4.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel4.Size = Element.Size
                PlayerLabel4.Font = Element.Font
                PlayerLabel5.Tag = 5
                PlayerLabel5.Name = "PlayerLabel5"
                PlayerLabel5.Text = ""
                PlayerLabel5.ForeColor = Element.ForeColor
                PlayerLabel5.BackColor = Element.BackColor
                PlayerLabel5.Left = Element.Left
                PlayerLabel5.Top = Element.Top + (PlayerLabel5.Tag - 1) * 15
                PlayerLabel5.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel5.Size = Element.Size
                PlayerLabel5.Font = Element.Font
                PlayerLabel6.Tag = 6
                PlayerLabel6.Name = "PlayerLabel6"
                PlayerLabel6.Text = ""
                PlayerLabel6.ForeColor = Element.ForeColor
                PlayerLabel6.BackColor = Element.BackColor
                PlayerLabel6.Left = Element.Left
                PlayerLabel6.Top = Element.Top + (PlayerLabel6.Tag - 1) * 15
                PlayerLabel6.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel6.Size = Element.Size
                PlayerLabel6.Font = Element.Font
                PlayerLabel7.Tag = 7
                PlayerLabel7.Name = "PlayerLabel7"
                PlayerLabel7.Text = ""
                PlayerLabel7.ForeColor = Element.ForeColor
                PlayerLabel7.BackColor = Element.BackColor
                PlayerLabel7.Left = Element.Left
                PlayerLabel7.Top = Element.Top + (PlayerLabel7.Tag - 1) * 15
                PlayerLabel7.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel7.Size = Element.Size
                PlayerLabel7.Font = Element.Font
                PlayerLabel8.Tag = 8
                PlayerLabel8.Name = "PlayerLabel8"
                PlayerLabel8.Text = ""
                PlayerLabel8.ForeColor = Element.ForeColor
                PlayerLabel8.BackColor = Element.BackColor
                PlayerLabel8.Left = Element.Left
                PlayerLabel8.Top = Element.Top + (PlayerLabel8.Tag - 1) * 15
                PlayerLabel8.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel8.Size = Element.Size
                PlayerLabel8.Font = Element.Font
                PlayerLabel9.Tag = 9
                PlayerLabel9.Name = "PlayerLabel9"
                PlayerLabel9.Text = ""
                PlayerLabel9.ForeColor = Element.ForeColor
                PlayerLabel9.BackColor = Element.BackColor
                PlayerLabel9.Left = Element.Left
                PlayerLabel9.Top = Element.Top + (PlayerLabel9.Tag - 1) * 15
                PlayerLabel9.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel9.Size = Element.Size
                PlayerLabel9.Font = Element.Font
                PlayerLabel10.Tag = 10
                PlayerLabel10.Name = "PlayerLabel10"
                PlayerLabel10.Text = ""
                PlayerLabel10.ForeColor = Element.ForeColor
                PlayerLabel10.BackColor = Element.BackColor
                PlayerLabel10.Left = Element.Left
                PlayerLabel10.Top = Element.Top + (PlayerLabel10.Tag - 1) * 15
                PlayerLabel10.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel10.Size = Element.Size
                PlayerLabel10.Font = Element.Font
                PlayerLabel11.Tag = 11
                PlayerLabel11.Name = "PlayerLabel11"
                PlayerLabel11.Text = ""
                PlayerLabel11.ForeColor = Element.ForeColor
                PlayerLabel11.BackColor = Element.BackColor
                PlayerLabel11.Left = Element.Left
                PlayerLabel11.Top = Element.Top + (PlayerLabel11.Tag - 1) * 15
                PlayerLabel11.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel11.Size = Element.Size
                PlayerLabel11.Font = Element.Font
                PlayerLabel12.Tag = 12
                PlayerLabel12.Name = "PlayerLabel12"
                PlayerLabel12.Text = ""
                PlayerLabel12.ForeColor = Element.ForeColor
                PlayerLabel12.BackColor = Element.BackColor
                PlayerLabel12.Left = Element.Left
                PlayerLabel12.Top = Element.Top + (PlayerLabel12.Tag - 1) * 15
                PlayerLabel12.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel12.Size = Element.Size
                PlayerLabel12.Font = Element.Font
                PlayerLabel13.Tag = 13
                PlayerLabel13.Name = "PlayerLabel13"
                PlayerLabel13.Text = ""
                PlayerLabel13.ForeColor = Element.ForeColor
                PlayerLabel13.BackColor = Element.BackColor
                PlayerLabel13.Left = Element.Left
                PlayerLabel13.Top = Element.Top + (PlayerLabel13.Tag - 1) * 15
                PlayerLabel13.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel13.Size = Element.Size
                PlayerLabel13.Font = Element.Font
                PlayerLabel14.Tag = 14
                PlayerLabel14.Name = "PlayerLabel14"
                PlayerLabel14.Text = ""
                PlayerLabel14.ForeColor = Element.ForeColor
                PlayerLabel14.BackColor = Element.BackColor
                PlayerLabel14.Left = Element.Left
                PlayerLabel14.Top = Element.Top + (PlayerLabel14.Tag - 1) * 15
                PlayerLabel14.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel14.Size = Element.Size
                PlayerLabel14.Font = Element.Font
                PlayerLabel15.Tag = 15
                PlayerLabel15.Name = "PlayerLabel15"
                PlayerLabel15.Text = ""
                PlayerLabel15.ForeColor = Element.ForeColor
                PlayerLabel15.BackColor = Element.BackColor
                PlayerLabel15.Left = Element.Left
                PlayerLabel15.Top = Element.Top + (PlayerLabel15.Tag - 1) * 15
                PlayerLabel15.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel15.Size = Element.Size
                PlayerLabel15.Font = Element.Font
                PlayerLabel16.Tag = 16
                PlayerLabel16.Name = "PlayerLabel16"
                PlayerLabel16.Text = ""
                PlayerLabel16.ForeColor = Element.ForeColor
                PlayerLabel16.BackColor = Element.BackColor
                PlayerLabel16.Left = Element.Left
                PlayerLabel16.Top = Element.Top + (PlayerLabel16.Tag - 1) * 15
                PlayerLabel16.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel16.Size = Element.Size
                PlayerLabel16.Font = Element.Font
                PlayerLabel17.Tag = 17
                PlayerLabel17.Name = "PlayerLabel17"
                PlayerLabel17.Text = ""
                PlayerLabel17.ForeColor = Element.ForeColor
                PlayerLabel17.BackColor = Element.BackColor
                PlayerLabel17.Left = Element.Left
                PlayerLabel17.Top = Element.Top + (PlayerLabel17.Tag - 1) * 15
                PlayerLabel17.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel17.Size = Element.Size
                PlayerLabel17.Font = Element.Font
                PlayerLabel18.Tag = 18
                PlayerLabel18.Name = "PlayerLabel18"
                PlayerLabel18.Text = ""
                PlayerLabel18.ForeColor = Element.ForeColor
                PlayerLabel18.BackColor = Element.BackColor
                PlayerLabel18.Left = Element.Left
                PlayerLabel18.Top = Element.Top + (PlayerLabel18.Tag - 1) * 15
                PlayerLabel18.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel18.Size = Element.Size
                PlayerLabel18.Font = Element.Font
                PlayerLabel19.Tag = 19
                PlayerLabel19.Name = "PlayerLabel19"
                PlayerLabel19.Text = ""
                PlayerLabel19.ForeColor = Element.ForeColor
                PlayerLabel19.BackColor = Element.BackColor
                PlayerLabel19.Left = Element.Left
                PlayerLabel19.Top = Element.Top + (PlayerLabel19.Tag - 1) * 15
                PlayerLabel19.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel19.Size = Element.Size
                PlayerLabel19.Font = Element.Font
                PlayerLabel20.Tag = 20
                PlayerLabel20.Name = "PlayerLabel20"
                PlayerLabel20.Text = ""
                PlayerLabel20.ForeColor = Element.ForeColor
                PlayerLabel20.BackColor = Element.BackColor
                PlayerLabel20.Left = Element.Left
                ' Label 20 gets offset (20 - 1) * 15 = 285 pixels below the sample label's top, so
                ' the template panel needs that much room below it.
                PlayerLabel20.Top = Element.Top + (PlayerLabel20.Tag - 1) * 15
                PlayerLabel20.TextAlign = CType(Element, Label).TextAlign
                PlayerLabel20.Size = Element.Size
                PlayerLabel20.Font = Element.Font
            End If
        Next
        ' These names are what SetTableNum, SetAddButtonVisible and SetSubButtonVisible look up.
        ' They are set after the loop, so they apply even when the template lacks the matching
        ' sample child.
        NewTableNum.Tag = Me.Count
        NewTableNum.Name = "LabelTableNum"
        NewSubButton.Tag = Me.Count
        NewSubButton.Name = "ButtonSub"
        NewAddButton.Tag = Me.Count
        NewAddButton.Name = "ButtonAdd"
        ' Moves the visible buttons from the previous last panel onto this one and applies the
        ' single-panel and 1000-panel limits.
        Me.SetupButtons()
        Return panel
    End Function

End Class
