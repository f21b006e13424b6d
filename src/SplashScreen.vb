''' <summary>
''' Splash form that, on load, shows the serial number read from the shared Reg.ini file along with
''' the product version, and opens a web page when its link label is clicked.
''' </summary>
Public NotInheritable Class SplashScreen
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.tournamentclock.example")
    End Sub
    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SerialNum As String

        SerialNum = GetINIString(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\BigSlick\Reg\Reg.ini", "reg", "SerialNumber", "", 1024)
        ' An empty result is shown as "N/A"; "" is also the default passed to GetINIString.
        If SerialNum = "" Then
            SerialNum = "N/A"
        End If
        Me.LabelSerialNum.Text = "Serial Number: " + SerialNum

        Me.LabelVersion.Text = "Version: " + Application.ProductVersion
    End Sub
End Class
