''' <summary>
''' Keeps an ordered list of blind-level panels shown inside a host panel. Each panel is built at
''' runtime by copying the look of the child controls inside a template panel. Each panel's Add and
''' Sub buttons call back into this class: Add inserts a new panel right after the clicked one, Sub
''' removes the clicked one, and both then raise BlindNumChange with the new count. After every
''' insert or removal, SetupButtonsAndPanels renumbers, lays out and re-tags all panels, so the Tags
''' of the panel, buttons, checkbox and up-downs equal the panel's current index. The click handlers
''' use those Tags to find their panel, and the Get and Set accessors find children by the fixed
''' names given in AddNewBlindPanel.
''' </summary>
Public Class ClassBlindsArray
	Inherits System.Collections.CollectionBase

	Public Delegate Sub BlindNumChangeEventHandler(ByVal NewCount As Integer)
	''' <summary>
	''' Raised with the panel count after a click adds or removes a panel; direct calls to
	''' AddNewBlindPanel or RemoveAt do not raise it.
	''' </summary>
	Public Event BlindNumChange As BlindNumChangeEventHandler

	''' <summary>
	''' Container the panels are added to and removed from; the Top and Left values set by
	''' SetupButtonsAndPanels are relative to it.
	''' </summary>
	Private ReadOnly HostPanel As Panel
	''' <summary>
	''' Template whose size, colours, background and named child controls are copied into each panel
	''' that a click on an Add button creates.
	''' </summary>
	Private ReadOnly SamplePanel As Panel

	Public Sub New(ByVal host As Panel, ByVal aSamplePanel As Panel)
		HostPanel = host
		SamplePanel = aSamplePanel
	End Sub

	Default Public ReadOnly Property Item(ByVal Index As Integer) As Panel
		Get
			Return DirectCast(List(Index), Panel)
		End Get
	End Property

	Public Sub ButtonSubClickHandler(ByVal sender As Object, ByVal e As EventArgs)
		' The button's Tag is its panel's current index, kept up to date by SetupButtonsAndPanels,
		' so the clicked panel is the one removed.
		RemoveAt(CInt(DirectCast(sender, Button).Tag))
		RaiseEvent BlindNumChange(Count)
	End Sub

	Public Sub ButtonAddClickHandler(ByVal sender As Object, ByVal e As EventArgs)
		' The new panel goes right after the clicked one: clicking Add on index 2 inserts at 3,
		' and the old panels from 3 onward shift up by one index.
		Dim x As Integer = CInt(DirectCast(sender, Button).Tag + 1)
		AddNewBlindPanel(SamplePanel, x)
		RaiseEvent BlindNumChange(Count)
		Cursor.Current = Cursors.WaitCursor
		' The panels from the new one to the end are hidden, the calling thread sleeps for one
		' second under a wait cursor, and then they are shown again.
		For i As Integer = x To Count - 1
			DirectCast(List(i), Panel).Visible = False
		Next i

		System.Threading.Thread.Sleep(1000)

		For i As Integer = x To Count - 1
			DirectCast(List(i), Panel).Visible = True
		Next i

		Cursor.Current = Cursors.Default
	End Sub

	Public Sub SetupButtonsAndPanels()
		For i As Integer = 0 To (Count - 1)
			' IndexOfKey finds children by the Name given in AddNewBlindPanel; levels are shown
			' 1-based, so index 0 reads Level 1.
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("LabelBlindNum")).Text = "Level " & (i + 1)
			' Four panels per row, 154 pixels between rows and 200 between columns, each from a
			' 10-pixel margin: index 5 lands in row 1, column 1, at Top 164 and Left 210.
			Item(i).Top = 10 + (i \ 4) * 154
			Item(i).Left = 10 + (i Mod 4) * 200
			' Tags are reset to the current index on every call, since inserts and removals shift
			' positions, and the click handlers read these Tags.
			Item(i).Tag = i
			' Buttons
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("ButtonSub")).Tag = i
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("ButtonAdd")).Tag = i
			' Checkbox
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("CBBreak")).Tag = i
			' UpDowns
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("UDSmall")).Tag = i
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("UDBig")).Tag = i
			Item(i).Controls.Item(Item(i).Controls.IndexOfKey("UDAnte")).Tag = i

			' -Make sure the first control has only the Add Button
			If (i = 0) And (Count = 1) Then
				' With a single panel its Sub button is hidden, so the last remaining level cannot
				' be removed by a click.
				SetAddButtonVisible(i, True)
				SetSubButtonVisible(i, False)
			ElseIf (i = 9999999) And (Count = 10000000) Then
				SetAddButtonVisible(i, False)
				SetSubButtonVisible(i, True)
			Else
				' In the general case both buttons are shown.
				SetAddButtonVisible(i, True)
				SetSubButtonVisible(i, True)
			End If

		Next i
	End Sub

	Public Sub SetTableNum(ByVal index As Integer, ByVal val As String)
		' List(index) is an Object here, so the Controls calls are late-bound; the child is found
		' by the name LabelTableNum.
		DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelTableNum")), Label).Text = val
	End Sub

	Public Sub SetAddButtonVisible(ByVal index As Integer, ByVal vis As Boolean)
		' Shows or hides only the named button; SetupButtonsAndPanels sets both buttons again on
		' its next run.
		DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("ButtonAdd")), Button).Visible = vis
	End Sub

	Public Sub SetSubButtonVisible(ByVal index As Integer, ByVal vis As Boolean)
		DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("ButtonSub")), Button).Visible = vis
	End Sub

	''' <summary>
	''' Returns ttBreak for a checked break and 0 otherwise, matching what SetBreak accepts.
	''' </summary>
	Public Function GetBreak(ByVal index As Integer) As Integer
		If (DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("CBBreak")), CheckBox).Checked) Then
			Return TTypeBreak.ttBreak
		Else
			Return 0
		End If
	End Function

	Public Sub SetBreak(ByVal index As Integer, ByVal val As Integer)
		' Only ttBreak checks the box; any other value clears it.
		If (val = TTypeBreak.ttBreak) Then
			DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("CBBreak")), CheckBox).Checked = True
		Else
			DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("CBBreak")), CheckBox).Checked = False
		End If
	End Sub

	Public Function GetAnte(ByVal index As Integer) As Integer
		' NumericUpDown values are Decimal, and Convert.ToInt32 rounds to the nearest integer with
		' halves going to the even one, so 2.5 returns 2.
		Return Convert.ToInt32(DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("UDAnte")), NumericUpDown).Value)
	End Function

	Public Sub SetAnte(ByVal index As Integer, ByVal val As Integer)
		' The Integer widens to Decimal; a value outside the control's Minimum to Maximum range,
		' which was copied from the template, makes NumericUpDown throw
		' ArgumentOutOfRangeException.
		DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("UDAnte")), NumericUpDown).Value = val
	End Sub

	Public Function GetSmall(ByVal index As Integer) As Integer
		Return Convert.ToInt32(DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("UDSmall")), NumericUpDown).Value)
	End Function

	Public Sub SetSmall(ByVal index As Integer, ByVal val As Integer)
		DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("UDSmall")), NumericUpDown).Value = val
	End Sub

	Public Function GetBig(ByVal index As Integer) As Integer
		Return Convert.ToInt32(DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("UDBig")), NumericUpDown).Value)
	End Function

	Public Sub SetBig(ByVal index As Integer, ByVal val As Integer)
		DirectCast(List(index).Controls.Item(List(index).Controls.IndexOfKey("UDBig")), NumericUpDown).Value = val
	End Sub


	''' <summary>
	''' The panel is removed from the host and disposed before it leaves the list, because Item
	''' reads it from the list; on an empty list nothing is removed, but the layout pass still runs.
	''' </summary>
	Public Sub RemoveAt(ByVal index As Integer)
		If Count > 0 Then
			HostPanel.Controls.Remove(DirectCast(Item(index), Control))
			Item(index).Dispose()
			List.RemoveAt(index)
		End If

		' Without this pass the Tags of the panels after the removed one would keep their old
		' indexes, and a later click would target the wrong panel.
		SetupButtonsAndPanels()
	End Sub

	''' <summary>
	''' The SamplePanel parameter hides the field of the same name, so the template used is whatever
	''' the caller passes in.
	''' </summary>
	Public Function AddNewBlindPanel(ByVal SamplePanel As Panel, ByVal index As Integer) As Panel
		Dim NewPanel As New Panel()
		Dim NewLabelBlindNum As New Label()
		Dim NewButtonSub As New Button()
		Dim NewButtonAdd As New Button()
		Dim NewCBBreak As New CheckBox()
		Dim NewLabelSmall As New Label()
		Dim NewLabelBig As New Label()
		Dim NewLabelAnte As New Label()
		Dim NewUDSmall As New NumericUpDown()
		Dim NewUDBig As New NumericUpDown()
		Dim NewUDAnte As New NumericUpDown()

		'One insert allows me to copy the panel and everything in it
		List.Insert(index, NewPanel)

		' Put it on screen
		HostPanel.Controls.Add(Item(index))

		' Assemble the Panel
		NewPanel.Controls.Add(NewButtonSub)
		' All ten children are added whether or not the template has a match; a child with no
		' matching template control keeps default settings, and such a button gets no Click
		' handler.
		NewPanel.Controls.Add(NewButtonAdd)
		NewPanel.Controls.Add(NewLabelBlindNum)
		NewPanel.Controls.Add(NewCBBreak)
		NewPanel.Controls.Add(NewLabelSmall)
		NewPanel.Controls.Add(NewLabelBig)
		NewPanel.Controls.Add(NewLabelAnte)
		NewPanel.Controls.Add(NewUDSmall)
		NewPanel.Controls.Add(NewUDBig)
		NewPanel.Controls.Add(NewUDAnte)

		' Only the panel's size, colours and background come from the template; its location is
		' set later by SetupButtonsAndPanels.
		NewPanel.Width = SamplePanel.Width
		NewPanel.Height = SamplePanel.Height
		NewPanel.BackColor = SamplePanel.BackColor
		NewPanel.BackgroundImage = SamplePanel.BackgroundImage
		NewPanel.BackgroundImageLayout = SamplePanel.BackgroundImageLayout

		' Count already includes the new panel here: with three panels, inserting at index 1 gives
		' this Tag the value 4 until SetupButtonsAndPanels resets it to 1.
		NewPanel.Tag = Count

		' Now copy all the internal objects 
		Dim iControl As Control
		For Each iControl In SamplePanel.Controls
			' Each child is matched by the template control's Name, and only the properties listed
			' in its block are copied.
			If iControl.Name Is "SampleLabelBlindNum" Then
				NewLabelBlindNum.ForeColor = iControl.ForeColor
				NewLabelBlindNum.BackColor = iControl.BackColor
				NewLabelBlindNum.Location = iControl.Location
				NewLabelBlindNum.TextAlign = DirectCast(iControl, Label).TextAlign
				NewLabelBlindNum.Size = iControl.Size
				NewLabelBlindNum.Font = iControl.Font
			End If

			If iControl.Name Is "SampleButtonSub" Then
				NewButtonSub.BackColor = iControl.BackColor
				NewButtonSub.Location = iControl.Location
				NewButtonSub.Image = DirectCast(iControl, Button).Image
				NewButtonSub.ImageAlign = DirectCast(iControl, Button).ImageAlign
				NewButtonSub.FlatStyle = DirectCast(iControl, Button).FlatStyle
				NewButtonSub.FlatAppearance.BorderSize = DirectCast(iControl, Button).FlatAppearance.BorderSize
				NewButtonSub.FlatAppearance.MouseOverBackColor = DirectCast(iControl, Button).FlatAppearance.MouseOverBackColor
				NewButtonSub.FlatAppearance.MouseDownBackColor = DirectCast(iControl, Button).FlatAppearance.MouseDownBackColor
				NewButtonSub.Size = iControl.Size
				' The handler is attached only here, so a click reaches this instance only when
				' the template has the matching Sub control.
				AddHandler NewButtonSub.Click, AddressOf Me.ButtonSubClickHandler
			End If

			If iControl.Name Is "SampleButtonAdd" Then
				NewButtonAdd.BackColor = iControl.BackColor
				NewButtonAdd.Location = iControl.Location
				NewButtonAdd.Image = DirectCast(iControl, Button).Image
				NewButtonAdd.ImageAlign = DirectCast(iControl, Button).ImageAlign
				NewButtonAdd.FlatStyle = DirectCast(iControl, Button).FlatStyle
				NewButtonAdd.FlatAppearance.BorderSize = DirectCast(iControl, Button).FlatAppearance.BorderSize
				NewButtonAdd.FlatAppearance.MouseOverBackColor = DirectCast(iControl, Button).FlatAppearance.MouseOverBackColor
				NewButtonAdd.FlatAppearance.MouseDownBackColor = DirectCast(iControl, Button).FlatAppearance.MouseDownBackColor
				NewButtonAdd.Size = iControl.Size
				AddHandler NewButtonAdd.Click, AddressOf Me.ButtonAddClickHandler
			End If

			If iControl.Name Is "SampleCBBreak" Then
				NewCBBreak.BackColor = iControl.BackColor
				NewCBBreak.ForeColor = iControl.ForeColor
				NewCBBreak.Location = iControl.Location
				NewCBBreak.Size = iControl.Size
				NewCBBreak.Font = iControl.Font
				NewCBBreak.Text = iControl.Text
				NewCBBreak.TextAlign = DirectCast(iControl, CheckBox).TextAlign
			End If

			If iControl.Name Is "SampleLabelSmall" Then
				NewLabelSmall.Text = iControl.Text
				NewLabelSmall.ForeColor = iControl.ForeColor
				NewLabelSmall.BackColor = iControl.BackColor
				NewLabelSmall.Location = iControl.Location
				NewLabelSmall.TextAlign = DirectCast(iControl, Label).TextAlign
				NewLabelSmall.Size = iControl.Size
				NewLabelSmall.Font = iControl.Font
			End If

			If iControl.Name Is "SampleLabelBig" Then
				NewLabelBig.Text = iControl.Text
				NewLabelBig.ForeColor = iControl.ForeColor
				NewLabelBig.BackColor = iControl.BackColor
				NewLabelBig.Location = iControl.Location
				NewLabelBig.TextAlign = DirectCast(iControl, Label).TextAlign
				NewLabelBig.Size = iControl.Size
				NewLabelBig.Font = iControl.Font
			End If

			If iControl.Name Is "SampleLabelAnte" Then
				NewLabelAnte.Text = iControl.Text
				NewLabelAnte.ForeColor = iControl.ForeColor
				NewLabelAnte.BackColor = iControl.BackColor
				NewLabelAnte.Location = iControl.Location
				NewLabelAnte.TextAlign = DirectCast(iControl, Label).TextAlign
				NewLabelAnte.Size = iControl.Size
				NewLabelAnte.Font = iControl.Font
			End If

			If iControl.Name Is "SampleUDSmall" Then
				NewUDSmall.Minimum = DirectCast(iControl, NumericUpDown).Minimum
				NewUDSmall.Maximum = DirectCast(iControl, NumericUpDown).Maximum
				' Minimum and Maximum are copied before Value, so the template's value already
				' fits the new range when it is assigned.
				NewUDSmall.Value = DirectCast(iControl, NumericUpDown).Value
				NewUDSmall.Location = iControl.Location
				NewUDSmall.Size = iControl.Size
				NewUDSmall.Font = iControl.Font
			End If

			If iControl.Name Is "SampleUDBig" Then
				NewUDBig.Minimum = DirectCast(iControl, NumericUpDown).Minimum
				NewUDBig.Maximum = DirectCast(iControl, NumericUpDown).Maximum
				NewUDBig.Value = DirectCast(iControl, NumericUpDown).Value
				NewUDBig.Location = iControl.Location
				NewUDBig.Size = iControl.Size
				NewUDBig.Font = iControl.Font
			End If

			If iControl.Name Is "SampleUDAnte" Then
				NewUDAnte.Minimum = DirectCast(iControl, NumericUpDown).Minimum
				NewUDAnte.Maximum = DirectCast(iControl, NumericUpDown).Maximum
				NewUDAnte.Value = DirectCast(iControl, NumericUpDown).Value
				NewUDAnte.Location = iControl.Location
				NewUDAnte.Size = iControl.Size
				NewUDAnte.Font = iControl.Font
			End If
		Next

		' Fix Tags on newly copied components, also have to change the names
		NewLabelBlindNum.Tag = Count
		' These names are the keys that SetupButtonsAndPanels and the accessors pass to
		' IndexOfKey; the four labels keep this Count Tag, since the layout pass re-tags only the
		' panel, buttons, checkbox and up-downs.
		NewLabelBlindNum.Name = "LabelBlindNum"

		NewButtonSub.Tag = Count
		NewButtonSub.Name = "ButtonSub"

		NewButtonAdd.Tag = Count
		NewButtonAdd.Name = "ButtonAdd"

		NewCBBreak.Tag = Count
		NewCBBreak.Name = "CBBreak"

		NewLabelSmall.Tag = Count
		NewLabelSmall.Name = "LabelSmall"

		NewLabelBig.Tag = Count
		NewLabelBig.Name = "LabelBig"

		NewLabelAnte.Tag = Count
		NewLabelAnte.Name = "LabelAnte"

		NewUDSmall.Tag = Count
		NewUDSmall.Name = "UDSmall"

		NewUDBig.Tag = Count
		NewUDBig.Name = "UDBig"

		NewUDAnte.Tag = Count
		NewUDAnte.Name = "UDAnte"


		' Setup Panels location and such
		SetupButtonsAndPanels()


		' Turn it on
		NewPanel.Visible = True

		' The returned panel is the one now stored at position index in the list.
		Return NewPanel
	End Function
End Class
