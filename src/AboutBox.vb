''' <summary>
''' Reads the serial number from a registration INI file under the common application data folder
''' and shows it with the product version when the dialog loads. It shows a register link when the
''' main form reports the program unregistered; that link starts the main form's registration
''' routine.
''' </summary>
Public NotInheritable Class AboutBox
    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strString As String

        'Get serial number from registration file
        strString = ini.GetINIString(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\BigSlick\Reg\Reg.ini", "reg", "SerialNumber", "", _
           1024)
        ' The INI default is an empty string, so a missing serial number or missing file both
        ' display as N/A.
        If strString = "" Then
            strString = "N/A"
        End If

        'Set register link visibility
        If My.Forms.FormMain.IsItRegistered = False Then
            LinkLabelRegister.Visible = True
        End If

        'Set form elements
        LabelSerialNum.Text = "Serial Number: " & strString
        LabelVersion.Text = "Version: " & Application.ProductVersion
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.tournamentclock.example")
    End Sub

    Private Sub LinkLabelRegister_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelRegister.LinkClicked
        My.Forms.FormMain.RunRegister()
        ' Closes after registration starts so the dialog doesn't keep showing the stale serial
        ' number.
        Me.Close()
    End Sub

End Class
