' Runs the registration dialog: it shows the saved serial number and product key alongside an
' identifier computed for this computer, and writes both values back when the form closes.
' GetMachineID reads hardware details through WMI, hashes them with MD5 and returns the hash as
' hex. The load handler fills the text boxes, and the KeyPress handlers limit typed characters.
' The closing handler persists the values upper-cased and trimmed.
Imports System.Security.Cryptography

Public Class FormRegister

    Private Sub FormRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both values come from the "reg" section of Reg\Reg.ini under DataUnit.ProgramDataDir,
        ' defaulting to empty, with a 1024-character limit passed to ini.GetINIString.
        TextBoxSerialNumber.Text = ini.GetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "SerialNumber", "", 1024)
        TextBoxProductKey.Text = ini.GetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "ProductKey", "", 1024)

        ' The machine ID is recomputed on every load and is never saved to the file.
        TextBoxMachineID.Text = GetMachineID()

    End Sub

    ''' <summary>
    ''' The computer identification number: 32 uppercase hex digits built from WMI.
    ''' </summary>
    Public Shared Function GetMachineID() As String

        Dim m As New MD5CryptoServiceProvider()

        Dim sUser As Object = ""
        Dim items As Object
        Dim wmiItem As Object

        ' Sources are tried in order: processor UniqueID, board serial, BIOS serial. A later
        ' source is queried only while the ID is still empty. Within a loop, the last instance
        ' with a non-empty value wins because each match overwrites sUser.
        If sUser = "" Then
            items = GetObject("winmgmts:{impersonationLevel=impersonate}").InstancesOf("Win32_Processor")
            For Each wmiItem In items
                If wmiItem.UniqueID.ToString.Trim <> "" Then sUser = wmiItem.UniqueID
            Next
        End If

        If sUser = "" Then
            items = GetObject("winmgmts:{impersonationLevel=impersonate}").InstancesOf("Win32_BaseBoard")
            For Each wmiItem In items
                If wmiItem.SerialNumber.ToString.Trim <> "" Then sUser = wmiItem.SerialNumber
            Next
        End If

        If sUser = "" Then
            items = GetObject("winmgmts:{impersonationLevel=impersonate}").InstancesOf("Win32_BIOS")
            For Each wmiItem In items
                If wmiItem.SerialNumber.ToString.Trim <> "" Then sUser = wmiItem.SerialNumber
            Next
        End If

        ' This fallback joins descriptive fields from all three classes into one string, so a
        ' change to any of them, such as a BIOS version update, yields a different ID.
        If sUser = "" Then
            items = GetObject("winmgmts:{impersonationLevel=impersonate}").InstancesOf("Win32_Processor")
            For Each wmiItem In items
                If wmiItem.Name.ToString.Trim <> "" Then sUser += wmiItem.Name.ToString.Trim
                If wmiItem.Manufacturer.ToString.Trim <> "" Then sUser += wmiItem.Manufacturer.ToString.Trim
                If wmiItem.MaxClockSpeed.ToString.Trim <> "" Then sUser += wmiItem.MaxClockSpeed.ToString.Trim
            Next
            items = GetObject("winmgmts:{impersonationLevel=impersonate}").InstancesOf("Win32_BaseBoard")
            For Each wmiItem In items
                If wmiItem.Name.ToString.Trim <> "" Then sUser += wmiItem.Name.ToString.Trim
                If wmiItem.Manufacturer.ToString.Trim <> "" Then sUser += wmiItem.Manufacturer.ToString.Trim
                If wmiItem.Model.ToString.Trim <> "" Then sUser += wmiItem.Model.ToString.Trim
            Next
            items = GetObject("winmgmts:{impersonationLevel=impersonate}").InstancesOf("Win32_BIOS")
            For Each wmiItem In items
                If wmiItem.IdentificationCode.ToString.Trim <> "" Then sUser += wmiItem.IdentificationCode.ToString.Trim
                If wmiItem.Manufacturer.ToString.Trim <> "" Then sUser += wmiItem.Manufacturer.ToString.Trim
                If wmiItem.Version.ToString.Trim <> "" Then sUser += wmiItem.Version.ToString.Trim
            Next
        End If

        ' With no data at all, the fixed text "NA" is hashed, so every such machine gets the same
        ' ID.
        If sUser = "" Then sUser = "NA"

        ' ASCII encoding turns any non-ASCII character into '?' before hashing.
        Dim bHash As Byte() = m.ComputeHash(System.Text.Encoding.ASCII.GetBytes(sUser))
        Dim sHex As String
        sUser = ""
        ' Hex drops leading zeros, so single digits are padded: byte 10 gives "A", then "0A", and
        ' 255 gives "FF". Sixteen MD5 bytes always yield 32 characters.
        For i As Integer = 0 To bHash.Length - 1
            sHex = Hex(bHash(i)).ToString
            If sHex.Length = 1 Then sHex = "0" & sHex
            sUser += sHex
        Next

        Return sUser

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Opens the registration page in the default browser. The machine ID is plain hex and is
        ' appended as is, while the serial number is URL-escaped.
        System.Diagnostics.Process.Start("http://www.tournamentclock.example/Register.php?MACH=" & TextBoxMachineID.Text & "&SN=" & Uri.EscapeDataString(TextBoxSerialNumber.Text))

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start("http://www.tournamentclock.example")

    End Sub


    Private Sub TextBoxSerialNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSerialNumber.KeyDown

        ' Pasting through this handler sets SelectedText directly, so clipboard text does not pass
        ' through the KeyPress character filter.
        If e.Control = True And e.KeyCode = Keys.V = True Then
            TextBoxSerialNumber.SelectedText = Clipboard.GetText
        End If
        If e.Control = True And e.KeyCode = Keys.C = True Then
            ' The copy is skipped on an empty selection because Clipboard.SetText rejects an empty
            ' string.
            If TextBoxSerialNumber.SelectedText <> "" Then Clipboard.SetText(TextBoxSerialNumber.SelectedText)
        End If

    End Sub

    Private Sub TextBoxSerialNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxSerialNumber.KeyPress

        Dim sAllowed As String = "0123456789"
        ' Only digits and letters A–Z in either case are accepted, so "-" or a space is discarded.
        ' Lowercase input is upper-cased when saved.
        e.Handled = sAllowed.IndexOf(e.KeyChar) = -1 And Not (e.KeyChar.ToString().ToUpper() >= "A" And e.KeyChar.ToString().ToUpper <= "Z")
        ' Backspace is always let through so typed characters can be deleted.
        If e.KeyChar = Chr(8) Then e.Handled = False

    End Sub

    Private Sub TextBoxProductKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxProductKey.KeyDown

        If e.Control = True And e.KeyCode = Keys.V = True Then
            TextBoxProductKey.SelectedText = Clipboard.GetText
        End If
        If e.Control = True And e.KeyCode = Keys.C = True Then
            If TextBoxProductKey.SelectedText <> "" Then Clipboard.SetText(TextBoxProductKey.SelectedText)
        End If

    End Sub

    Private Sub TextBoxProductKey_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxProductKey.KeyPress

        Dim sAllowed As String = "0123456789"
        ' Product keys accept only hexadecimal digits, 0–9 and A–F in either case.
        e.Handled = sAllowed.IndexOf(e.KeyChar) = -1 And Not (e.KeyChar.ToString().ToUpper() >= "A" And e.KeyChar.ToString().ToUpper <= "F")
        If e.KeyChar = Chr(8) Then e.Handled = False

    End Sub

    Private Sub FormRegister_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Saving happens on every close, whether from Button2 or the window's close box.
        ini.SetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "SerialNumber", TextBoxSerialNumber.Text.ToUpper.Trim)
        ini.SetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "ProductKey", TextBoxProductKey.Text.ToUpper.Trim)

        ' Setting OK here means a caller of ShowDialog always sees OK, however the form was
        ' closed.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
