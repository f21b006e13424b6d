''' <summary>
''' Keeps an ordered list of chip panels that are built on a host form, one per chip, each holding a
''' picture, a "no image" label, value and quantity spinners and a read-only total box, all found
''' again by their Name keys. AddNewChipPanel builds each panel by copying the layout of the sample
''' panel's controls. It stamps the panel and its controls with their 1-based position as Tag, which
''' the event handlers subtract 1 from to index the list. Any change to a value or quantity rewrites
''' that panel's total box and raises GotTotal with the sum of quantity times value over all panels.
''' Remove(Index) re-tags and shifts the later panels so that Tag and list position stay in step.
''' </summary>
Public Class ClassChipArray
    Inherits CollectionBase
    Public Event GotTotal(ByVal GrandTotalValue As Integer)
    ''' <summary>
    ''' Form that owns the panels: each panel is added to its Controls when built and taken off them
    ''' before being disposed.
    ''' </summary>
    Private ReadOnly HostForm As Form

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Panel
        Get
            Return DirectCast(Me.List(Index), Panel)
        End Get
    End Property

    Public Sub ChipValueChangedHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Tag holds the panel's 1-based position, so subtracting 1 gives its index in List.
        CalcChipTotal(DirectCast(sender, NumericUpDown).Tag - 1)
    End Sub

    Public Sub ChipQuantityChangedHandler(ByVal sender As Object, ByVal e As EventArgs)
        CalcChipTotal(DirectCast(sender, NumericUpDown).Tag - 1)
    End Sub

    Public Sub ChipPicClickHandler(ByVal sender As Object, ByVal e As EventArgs)
        LoadChipPic(DirectCast(sender, PictureBox).Tag - 1)
    End Sub

    Public Sub ChipPicLabelClickHandler(ByVal sender As Object, ByVal e As EventArgs)
        'This handles clicks on the label that allows import when no image is present
        LoadChipPic(DirectCast(sender, Label).Tag - 1)
    End Sub

    Public Function GetGrandTotal() As Integer
        Dim grandtotal As Integer = 0
        For counter As Integer = 0 To Me.List.Count - 1
            ' The quantity and value for each panel are looked up by Name key in that panel and
            ' multiplied, then added to the running sum; an empty list returns 0.
            grandtotal = grandtotal + DirectCast(Me.List(counter).Controls.Item(Me.List(counter).Controls.IndexOfKey("UDChipQuantity")), NumericUpDown).Value * DirectCast(Me.List(counter).Controls.Item(Me.List(counter).Controls.IndexOfKey("UDChipValue")), NumericUpDown).Value
        Next
        Return grandtotal
    End Function

    Public Sub LoadChipPic(index As Integer)
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Images(BMP,JPG,PNG,TIF,GIF)|*.BMP;*.JPG;*.PNG;*.TIF;*.GIF|All files (*.*)|*.*"
        ofd.Title = "Select a chip image"
        ' Opens in the ChipPics folder under the program data directory.
        ofd.InitialDirectory = DataUnit.ProgramDataDir + "ChipPics\"
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Showing the picture means the overlaid "no image" label must be hidden; if
                ' loading fails, a message is shown instead and the label stays.
                DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = ofd.FileName
                DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = False
            Catch ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
            End Try
        End If
        ' The dialog is disposed on both paths, after the user picks a file or cancels.
        ofd.Dispose()
    End Sub

    Public Sub CalcChipTotal(index As Integer)
        ' Writes "$" followed by quantity times value, so a quantity of 4 and a value of 25 give
        ' "$100".
        DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("TextBoxTotal")), TextBox).Text = "$" & DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("UDChipQuantity")), NumericUpDown).Value * DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("UDChipValue")), NumericUpDown).Value
        ' Every per-panel change also reports the new grand total to listeners.
        RaiseEvent GotTotal(GetGrandTotal)
    End Sub

    Public Function GetValue(index As Integer) As Integer
        Return DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("UDChipValue")), NumericUpDown).Value
    End Function

    Public Sub SetValue(index As Integer, val As Integer)
        DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("UDChipValue")), NumericUpDown).Value = val
        ' Setting Value raises ValueChanged only when the number actually changes, so this
        ' explicit call refreshes the totals even when it does not. A value outside the spinner's
        ' Minimum and Maximum throws before this line is reached.
        CalcChipTotal(index)
    End Sub

    Public Function GetAmount(index As Integer) As Integer
        Return DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("UDChipQuantity")), NumericUpDown).Value
    End Function

    Public Sub SetAmount(index As Integer, val As Integer)
        DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("UDChipQuantity")), NumericUpDown).Value = val
        CalcChipTotal(index)
    End Sub

    Public Function GetPic(index As Integer) As String
        Return DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation
    End Function

    Public Sub SetPic(index As Integer, ByRef val As String)
        Try
            ' In Visual Basic a Nothing string compares equal to "", so both Nothing and an empty
            ' path take the Else branch, which clears the image and shows the label.
            If val <> Nothing And val <> "" Then
                DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = val
                DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = False
            Else
                DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = ""
                DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = True
            End If
        Catch ex As Exception
            ' Because val is ByRef, the caller's string is also cleared when the image cannot be
            ' set.
            val = ""
            DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = val
            DirectCast(Me.List(index).Controls.Item(Me.List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = True
        End Try
    End Sub

    Public Overloads Sub Remove()
        If Me.Count > 0 Then
            ' Only the last panel is removed, so no other panel's Tag or position changes; on an
            ' empty list only GotTotal is raised.
            HostForm.Controls.Remove(Me.Item(Me.Count - 1))
            Me.Item(Me.Count - 1).Dispose()
            Me.List.RemoveAt(Me.Count - 1)
        End If
        RaiseEvent GotTotal(GetGrandTotal)
    End Sub

    Public Overloads Sub Remove(Index As Integer)
        ' Index is 1-based, so this passes when Index is at most Count.
        If Me.Count > Index - 1 Then
            ' Panels after the removed one move one slot left, placed as AddNewChipPanel places
            ' them, and they and their controls take their new 1-based position as their Tag.
            For counter As Integer = Index To Me.Count - 1
                ' The loop runs over every panel after the removed one. For example, with three
                ' panels, Remove(2) moves the third panel, at list index 2, to Left 160 and gives
                ' it Tag 2, before list index 1 is removed.
                DirectCast(Me.List(counter), Panel).Left = 50 + (counter - 1) * 110
                DirectCast(Me.List(counter), Panel).Tag = counter
                For Each ctl As Control In DirectCast(Me.List(counter), Panel).Controls
                    ctl.Tag = counter
                Next
            Next
            HostForm.Controls.Remove(Me.Item(Index - 1))
            Me.Item(Index - 1).Dispose()
            Me.List.RemoveAt(Index - 1)
            RaiseEvent GotTotal(GetGrandTotal)
        End If
    End Sub

    Public Function AddNewChipPanel(ByVal SamplePanel As Panel) As Panel
        Dim pnl As New Panel
        Dim ctl As Control
        Dim chippic As New PictureBox
        Dim chiplabelnoimage As New Label
        Dim udchipvalue As New NumericUpDown
        Dim udchipquantity As New NumericUpDown
        Dim txttotal As New TextBox

        ' The panel is added to the list first, so Me.Count already equals this panel's 1-based
        ' position when it is used below for Left and Tag.
        Me.List.Add(pnl) 'add ref to private ctl array to maintain event sub indexers
        HostForm.Controls.Add(pnl)

        'set up control tree
        pnl.Controls.Add(udchipvalue)
        pnl.Controls.Add(udchipquantity)
        pnl.Controls.Add(txttotal)
        ' The label is added before the picture box, so it sits above the picture box in z-order
        ' and receives clicks while no image is shown.
        pnl.Controls.Add(chiplabelnoimage)
        pnl.Controls.Add(chippic)

        'set up main panel properties
        pnl.Top = SamplePanel.Top
        pnl.Width = SamplePanel.Width
        pnl.Height = SamplePanel.Height
        pnl.BackColor = SamplePanel.BackColor
        ' Panels are laid out 110 pixels apart from x = 50, so the first panel sits at 50 and the
        ' second at 160.
        pnl.Left = 50 + (Me.Count - 1) * 110
        pnl.Tag = Me.Count
        pnl.Visible = True

        ' Sample controls are matched by Name; an absent sample control leaves its copy with
        ' default settings. Its copy is still present and gets its key name below.
        For Each ctl In SamplePanel.Controls
            If ctl.Name = "PictureBoxChip" Then
                chippic.Size = DirectCast(ctl, PictureBox).Size
                chippic.SizeMode = DirectCast(ctl, PictureBox).SizeMode
                chippic.ImageLocation = ""
                chippic.Location = DirectCast(ctl, PictureBox).Location
                chippic.BackColor = ctl.BackColor
                chippic.Tag = Me.Count
                AddHandler chippic.Click, AddressOf ChipPicClickHandler
            End If

            If ctl.Name = "SampleLabelNoImage" Then
                chiplabelnoimage.Text = ctl.Text
                chiplabelnoimage.ForeColor = ctl.ForeColor
                chiplabelnoimage.Location = ctl.Location
                chiplabelnoimage.TextAlign = DirectCast(ctl, Label).TextAlign
                chiplabelnoimage.Size = ctl.Size
                chiplabelnoimage.Font = ctl.Font
                AddHandler chiplabelnoimage.Click, AddressOf ChipPicLabelClickHandler
            End If

            If ctl.Name = "UDSampleChipValue" Then
                udchipvalue.Minimum = DirectCast(ctl, NumericUpDown).Minimum
                udchipvalue.Maximum = DirectCast(ctl, NumericUpDown).Maximum
                udchipvalue.Value = DirectCast(ctl, NumericUpDown).Value
                udchipvalue.Location = ctl.Location
                udchipvalue.Size = ctl.Size
                udchipvalue.Font = ctl.Font
                ' The handler is attached only after Value has been set, so copying the sample
                ' value does not trigger a total calculation while the controls are still unnamed.
                AddHandler udchipvalue.ValueChanged, AddressOf ChipValueChangedHandler
            End If

            If ctl.Name = "UDSampleChipQuantity" Then
                udchipquantity.Minimum = DirectCast(ctl, NumericUpDown).Minimum
                udchipquantity.Maximum = DirectCast(ctl, NumericUpDown).Maximum
                udchipquantity.Value = DirectCast(ctl, NumericUpDown).Value
                udchipquantity.Location = ctl.Location
                udchipquantity.Size = ctl.Size
                udchipquantity.Font = ctl.Font
                AddHandler udchipquantity.ValueChanged, AddressOf ChipQuantityChangedHandler
            End If

            If ctl.Name = "TextBoxSampleTotal" Then
                txttotal.Text = "$100"
                txttotal.BackColor = DirectCast(ctl, TextBox).BackColor
                txttotal.TextAlign = DirectCast(ctl, TextBox).TextAlign
                txttotal.ReadOnly = True
                txttotal.Location = ctl.Location
                txttotal.Size = ctl.Size
                txttotal.Font = ctl.Font
            End If
        Next

        ' Names and Tags are set after the loop, so all five keyed controls exist in every panel,
        ' whatever the sample contains.
        chippic.Tag = Me.Count
        chippic.Name = "ChipPic"
        chiplabelnoimage.Tag = Me.Count
        chiplabelnoimage.Name = "LabelNoImage"
        udchipvalue.Tag = Me.Count
        udchipvalue.Name = "UDChipValue"
        udchipquantity.Tag = Me.Count
        udchipquantity.Name = "UDChipQuantity"
        txttotal.Tag = Me.Count
        txttotal.Name = "TextBoxTotal"

        ' The grand total now includes the new panel's copied quantity and value.
        RaiseEvent GotTotal(GetGrandTotal)
        Return pnl
    End Function

End Class
