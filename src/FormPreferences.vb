''' <summary>
''' Lets the user restyle the main window and pick alert sounds while it stays open. Each handler
''' writes its choice into the shared DataUnit settings and, where FormMain shows that setting,
''' applies it to FormMain at once. Load reads the same settings to fill the layout box, tint the
''' labels and place this window. FormClosing stores the window position that the next Load
''' restores. Sound paths are only stored here, and each can be played on demand.
''' </summary>
Public Class FormPreferences
    Private Sub FormPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As Object

        ' Unless the box already shows this index, setting it raises
        ' cbLayout_SelectedIndexChanged, which stores the same value again and reapplies the
        ' layout to FormMain.
        cbLayout.SelectedIndex = DataUnit.BackgroundLayout

        OpenFileDialog_Sound.InitialDirectory = DataUnit.ProgramDataDir & "Sounds\"
        ' Both dialogs start in the same Sounds folder until a Select handler overwrites
        ' InitialDirectory with a stored file path.
        OpenFileDialog_Pic.InitialDirectory = DataUnit.ProgramDataDir & "Sounds\"

        'color text
        For Each c In Me.Controls
            If TypeName(c) = "Label" Then
                ' c is declared As Object, so ForeColor is resolved by late binding at run time.
                c.ForeColor = DataUnit.LabelColor
            End If
            If TypeName(c) = "GroupBox" Then
                c.ForeColor = DataUnit.LabelColor
            End If
        Next
        For Each c In GBBackground.Controls
            If TypeName(c) = "Label" Then
                c.ForeColor = DataUnit.LabelColor
            End If
        Next
        For Each c In GBLabels.Controls
            If TypeName(c) = "Label" Then
                c.ForeColor = DataUnit.LabelColor
            End If
        Next
        For Each c In GBSounds.Controls
            If TypeName(c) = "Label" Then
                c.ForeColor = DataUnit.LabelColor
            End If
        Next

        Me.BackColor = DataUnit.BackgroundColor

        ' The position saved by FormClosing is restored here, so the window reopens where it was
        ' last closed.
        Me.Left = DataUnit.WindowPrefLeft
        Me.Top = DataUnit.WindowPrefTop

    End Sub

    Private Sub ButtonSelectBackgroundColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectBackgroundColor.Click

        ColorDialog1.Color = DataUnit.BackgroundColor

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            DataUnit.BackgroundColor = ColorDialog1.Color
            FormMain.BackColor = DataUnit.BackgroundColor

            ' The chip images are reloaded only after the new color is stored, and only when the
            ' dialog returns OK.
            FormMain.LoadChipImages()
        End If
    End Sub

    Private Sub ButtonBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBackground.Click


        ' The dialog opens on the current picture, and a blank path gives an empty starting name.
        OpenFileDialog_Pic.FileName = DataUnit.FileBackgroundPic
        OpenFileDialog_Pic.InitialDirectory = DataUnit.FileBackgroundPic

        If OpenFileDialog_Pic.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The image is read before the path is stored, so a file FromFile cannot read
                ' leaves the setting as it was. Image.FromFile keeps the file open while the image
                ' is in use, so the picture it replaces is disposed.
                Dim OldImage As Image = FormMain.BackgroundImage
                FormMain.BackgroundImage = System.Drawing.Image.FromFile(OpenFileDialog_Pic.FileName)
                DataUnit.FileBackgroundPic = OpenFileDialog_Pic.FileName
                If OldImage IsNot Nothing Then OldImage.Dispose()
                FormMain.Refresh()
            Catch ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub ButtonClearBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearBackground.Click

        DataUnit.FileBackgroundPic = ""
        ' The image is disposed before its reference is cleared. This releases the file that
        ' Image.FromFile keeps open.
        If FormMain.BackgroundImage IsNot Nothing Then FormMain.BackgroundImage.Dispose()
        FormMain.BackgroundImage = Nothing
        FormMain.Refresh()

    End Sub

    Private Sub cbLayout_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLayout.SelectedIndexChanged
        DataUnit.BackgroundLayout = cbLayout.SelectedIndex

        ' The item order in cbLayout must follow the ImageLayout values, because the index is cast
        ' directly. For example, index 3 becomes Stretch and index 4 becomes Zoom.
        FormMain.BackgroundImageLayout = CType(cbLayout.SelectedIndex, ImageLayout)
        FormMain.Refresh()
    End Sub

    Private Sub ButtonSelectBlindSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectBlindSound.Click

        OpenFileDialog_Sound.FileName = DataUnit.FileBlindSound
        OpenFileDialog_Sound.InitialDirectory = DataUnit.FileBlindSound

        If OpenFileDialog_Sound.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Only the path is stored, and the file is not opened here. A file that cannot be
                ' played shows its error only when Play is pressed.
                DataUnit.FileBlindSound = OpenFileDialog_Sound.FileName
            Catch ex As Exception
                MessageBox.Show("Cannot read picture file from disk. Original error: " & ex.Message)
            End Try
        End If

    End Sub

    Private Sub ButtonPlayBlindSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlayBlindSound.Click

        Try
            ' Background mode returns at once while the sound plays. A missing or unplayable file
            ' raises an exception here, which is reported in a message box.
            My.Computer.Audio.Play(DataUnit.FileBlindSound, AudioPlayMode.Background)
        Catch ex As Exception
            MessageBox.Show("Cannot read sound file from disk. Original error: " & ex.Message)
        End Try
    End Sub

    Private Sub ButtonSelectWarningSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectWarningSound.Click

        OpenFileDialog_Sound.FileName = DataUnit.FileWarningSound
        OpenFileDialog_Sound.InitialDirectory = DataUnit.FileWarningSound

        If OpenFileDialog_Sound.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                DataUnit.FileWarningSound = OpenFileDialog_Sound.FileName
            Catch ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
            End Try
        End If

    End Sub

    Private Sub ButtonPlayWarningSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlayWarningSound.Click
        Try
            My.Computer.Audio.Play(DataUnit.FileWarningSound, AudioPlayMode.Background)
        Catch ex As Exception
            MessageBox.Show("Cannot read sound file from disk. Original error: " & ex.Message)
        End Try
    End Sub

    Private Sub ButtonSelectLabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectLabelColor.Click

        ColorDialog1.Color = DataUnit.LabelColor

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DataUnit.LabelColor = ColorDialog1.Color
            FormMain.AdjustLabelColors()
        End If
        ' Unlike the background-color handler, this reloads the chip images even when the dialog
        ' is cancelled.
        FormMain.LoadChipImages()
    End Sub

    Private Sub FormPreferences_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' These values are read back by the next Load to place the window.
        DataUnit.WindowPrefLeft = Me.Left
        DataUnit.WindowPrefTop = Me.Top

    End Sub

End Class
