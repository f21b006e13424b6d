' Keeps a row of chip panels inside a host panel, each holding a picture box and two labels styled
' after a sample panel. AddNewChipPanel builds each panel and places it. The click handlers turn a
' control's 1-based Tag into the 0-based index that LoadChipPic uses. LoadChipPic stores the
' chosen file in DataUnit.Chips and shows it. SetPic, GetPic and SetValue find child controls by
' the names given at creation, so list positions must line up with DataUnit.Chips indices.
Imports System.Windows.Forms
Imports System.Collections

Public Class ClassChipArrayMainForm
    Inherits CollectionBase
    ''' <summary>
    ''' The container that every chip panel is added to and removed from.
    ''' </summary>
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
        ' Tags hold the panel's 1-based position, so a Tag of 3 selects list index 2.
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
                ' The chip data is updated before the display; if a later step throws, the message
                ' box is shown but the stored path stays changed.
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
            ' Both Nothing and "" count as no picture: the image is cleared and the placeholder
            ' label is shown.
            If val <> Nothing And val <> "" Then
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = val
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = False
            Else
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = ""
                CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = True
            End If
        Catch ex As Exception
            ' Because val is ByRef, the caller's string is cleared whenever the display update
            ' fails.
            val = ""
            CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("ChipPic")), PictureBox).ImageLocation = val
            CType(List(index).Controls.Item(List(index).Controls.IndexOfKey("LabelNoImage")), Label).Visible = True
        End Try
    End Sub

    Public Sub Remove()
        If MyBase.Count > 0 Then
            ' Only the newest panel is removed. It is taken out of the host before being disposed
            ' and dropped from the list. On an empty collection nothing happens.
            HostPanel.Controls.Remove(Me.Item(MyBase.Count - 1))
            Me.Item(MyBase.Count - 1).Dispose()
            List.RemoveAt(Count - 1)
        End If
    End Sub

    Public Function AddNewChipPanel(ByVal SamplePanel As Panel) As Panel
        Dim NewPanel As New Panel
        Dim NewChipPic As New PictureBox
        Dim NewLabelNoImage As New Label
        Dim NewLabelValue As New Label

        ' Adding to the list first makes Count include this panel, so position, Left and Tag below
        ' are 1-based. The third panel gets Tag 3 and Left = 2 * 70 = 140.
        MyBase.List.Add(NewPanel)
        HostPanel.Controls.Add(NewPanel)
        NewPanel.Controls.Add(NewLabelValue)
        NewPanel.Controls.Add(NewLabelNoImage)
        NewPanel.Controls.Add(NewChipPic)

        NewPanel.Top = SamplePanel.Top
        NewPanel.Width = SamplePanel.Width
        NewPanel.Height = SamplePanel.Height
        NewPanel.BackColor = SamplePanel.BackColor
        NewPanel.Left = (MyBase.Count - 1) * 70
        NewPanel.Tag = MyBase.Count
        NewPanel.Visible = True

        ' Size, location, font and colours are copied from the sample's picture box and labels.
        ' Click handlers are attached to the picture box and the no-image label, so either one
        ' opens the loader.
        For Each c As Control In SamplePanel.Controls
            If c.Name Is "PictureBoxChip" Then
                NewChipPic.Size = CType(c, PictureBox).Size
                NewChipPic.SizeMode = CType(c, PictureBox).SizeMode
                NewChipPic.ImageLocation = ""
                NewChipPic.Location = CType(c, PictureBox).Location
                NewChipPic.BackColor = c.BackColor
                NewChipPic.Tag = MyBase.Count
                AddHandler NewChipPic.Click, AddressOf ChipPicClickHandler
            End If
            If c.Name Is "SampleLabelNoImage" Then
                NewLabelNoImage.Text = c.Text
                NewLabelNoImage.ForeColor = c.ForeColor
                NewLabelNoImage.Location = c.Location
                NewLabelNoImage.TextAlign = CType(c, Label).TextAlign
                NewLabelNoImage.Size = c.Size
                NewLabelNoImage.Font = c.Font
                AddHandler NewLabelNoImage.Click, AddressOf ChipPicLabelClickHandler
            End If
            If c.Name Is "SampleLabelValue" Then
                NewLabelValue.Text = c.Text
                NewLabelValue.ForeColor = c.ForeColor
                NewLabelValue.Location = c.Location
                NewLabelValue.TextAlign = CType(c, Label).TextAlign
                NewLabelValue.Size = c.Size
                NewLabelValue.Font = c.Font
            End If
        Next

        ' Tags and names are set after the loop so that every control has them. The names are the
        ' keys that IndexOfKey uses in the other methods.
        NewChipPic.Tag = Count
        NewChipPic.Name = "ChipPic"
        NewLabelNoImage.Tag = Count
        NewLabelNoImage.Name = "LabelNoImage"
        NewLabelValue.Tag = Count
        NewLabelValue.Name = "LabelValue"

        Return NewPanel
    End Function
End Class
