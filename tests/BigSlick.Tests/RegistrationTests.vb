''' <summary>
''' Only the refusals of the licence check are tested; no valid key is made here.
''' </summary>
Public Class RegistrationTests

    <Fact>
    Public Sub NoRegistrationFileOrAWrongKeyIsRefused()
        DataUnit.ProgramDataDir = TestFolder.Make() & "/"
        ' An empty data folder holds no Reg\Reg.ini, so IsItRegistered is False and the about box
        ' offers the register link.
        Dim Main As New FormMain
        Assert.False(Main.IsItRegistered)
        Dim About As New AboutBox
        About.Show()
        Assert.True(About.LinkLabelRegister.Visible)
        About.Close()

        Dim Register As New FormRegister
        Register.Show()
        ' The machine ID is 32 upper-case hex digits and matches GetMachineID.
        Assert.Matches("^[0-9A-F]{32}$", Register.TextBoxMachineID.Text)
        Assert.Equal(FormRegister.GetMachineID(), Register.TextBoxMachineID.Text)
        Register.TextBoxSerialNumber.Text = " ab12 "
        Register.TextBoxProductKey.Text = "0123456789abcdef"
        ' Closing stores the serial and key trimmed and upper-cased under [reg] in Reg\Reg.ini;
        ' this key still fails the check.
        Register.Close()

        Assert.Equal("AB12", ini.GetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "SerialNumber", "", 1024))
        Assert.Equal("0123456789ABCDEF", ini.GetINIString(DataUnit.ProgramDataDir & "Reg\Reg.ini", "reg", "ProductKey", "", 1024))
        Assert.False(Main.IsItRegistered)
    End Sub

End Class
