Imports System.Windows.Forms
Imports System.Collections

''' <summary>
''' Keeps the chip panels in order, one panel per chip index.
''' </summary>
Public Class ClassChipArrayMainForm
    Inherits CollectionBase
    Private ReadOnly HostPanel As Panel
    Sub New(ByVal host As Panel)
        HostPanel = host
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Panel
        Get
            Return CType(MyBase.List(Index), Panel)
        End Get
    End Property

    Sub ChipPicClickHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Tags hold 1-based positions, so subtracting one gives the list index.
        LoadChipPic(CType(sender, PictureBox).Tag - 1)
    End Sub

    Sub ChipPicLabelClickHandler(ByVal sender As Object, ByVal e As EventArgs)
        LoadChipPic(CType(sender, Label).Tag - 1)
    End Sub

    Public Sub LoadChipPic(ByVal index As Integer)
        Dim opf As New System.Windows.Forms.OpenFileDialog
        opf.Filter = "Images(BMP,JPG,PNG,TIF,GIF)|*.BMP;*.JPG;*.PNG;*.TIF;*.GIF|All files (*.*)|*.*"
        opf.Title = "Select a chip image"
        opf.InitialDirectory = DataUnit.ProgramDataDir & "ChipPics\"
        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                DataUnit.Chips(index).Pic = opf.FileName
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = opf.FileName
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = False
            Catch ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
            End Try
        End If
        opf.Dispose()
    End Sub

    Public Sub SetValue(ByVal index As Integer, ByVal val As String)
        CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelValue")), Label).Text = val
    End Sub

    Public Function GetPic(ByVal index As Integer) As String
        Return CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation
    End Function

    Public Sub SetPic(ByVal index As Integer, ByRef val As String)
        Try
            ' A Nothing or empty path clears the picture and shows the no-image note.
            If val <> Nothing And val <> "" Then
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = val
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = False
            Else
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = ""
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = True
            End If
        Catch ex As Exception
            ' Because val is ByRef, the caller sees the path cleared to "" when setting the
            ' picture fails.
            val = ""
            CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = val
            CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = True
        End Try
    End Sub

    Public Sub Remove()
        If MyBase.Count > 0 Then
            ' The panel is taken off the host while Item can still reach it, before it leaves the
            ' list.
            HostPanel.Controls.Remove(Me.Item(MyBase.Count - 1))
            Me.Item(MyBase.Count - 1).Dispose()
            List.RemoveAt(Count - 1)
        End If
    End Sub

    Public Function AddNewChipPanel(ByVal SamplePanel As Panel) As Panel
        Dim Pan As New Panel
        Dim PB As New PictureBox
        Dim L1 As New Label
        Dim L2 As New Label

        ' The panel joins the list first, so Count already includes it when Left and the tags are
        ' computed below.
        MyBase.List.Add(Pan)
        HostPanel.Controls.Add(Pan)
        ' Controls added earlier sit in front, so the value label and the no-image note cover the
        ' picture box.
        Pan.Controls.Add(L2)
        Pan.Controls.Add(L1)
        Pan.Controls.Add(PB)

        Pan.Top = SamplePanel.Top
        Pan.Width = SamplePanel.Width
        Pan.Height = SamplePanel.Height
        Pan.BackColor = SamplePanel.BackColor
        ' Panels sit 70 pixels apart, so the third panel starts at Left 140.
        Pan.Left = (MyBase.Count - 1) * 70
        Pan.Tag = MyBase.Count
        Pan.Visible = True

        For Each c As Control In SamplePanel.Controls
            If c.Name Is "PictureBoxChip" Then
                PB.Size = CType(c, PictureBox).Size
                PB.SizeMode = CType(c, PictureBox).SizeMode
                PB.ImageLocation = ""
                PB.Location = CType(c, PictureBox).Location
                PB.BackColor = c.BackColor
                PB.Tag = MyBase.Count
                AddHandler PB.Click, AddressOf ChipPicClickHandler
            End If
            If c.Name Is "SampleLabelNoImage" Then
                L1.Text = c.Text
                L1.ForeColor = c.ForeColor
                L1.Location = c.Location
                L1.TextAlign = CType(c, Label).TextAlign
                L1.Size = c.Size
                L1.Font = c.Font
                AddHandler L1.Click, AddressOf ChipPicLabelClickHandler
            End If
            If c.Name Is "SampleLabelValue" Then
                L2.Text = c.Text
                L2.ForeColor = c.ForeColor
                L2.Location = c.Location
                L2.TextAlign = CType(c, Label).TextAlign
                L2.Size = c.Size
                L2.Font = c.Font
            End If
        Next

        ' The labels only get their tags here, and the note label needs one for its click handler.
        PB.Tag = Count
        ' The other methods find controls by these names, so renaming them breaks those lookups.
        PB.Name = "ChipPic"
        L1.Tag = Count
        L1.Name = "LabelNoImage"
        L2.Tag = Count
        L2.Name = "LabelValue"

        Return Pan
    End Function
End Class
