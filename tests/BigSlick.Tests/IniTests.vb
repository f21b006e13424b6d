''' <summary>
''' Checks the ini helpers against text profile files. A read returns the caller's default when the
''' file, section or key is missing. Writes create missing folders, match section and key names
''' without regard to case, replace a key's line in place using the newly given spelling, add a new
''' key at the end of its section, and leave comments, blank lines and odd spacing untouched.
''' GetINIInt takes only a value's leading digits, giving 0 when there are none, and the size
''' argument counts a terminator, so size 4 returns three characters.
''' </summary>
Public Class IniTests

    <Fact>
    Public Sub MissingFileSectionOrKeyGivesTheDefault()
        Dim F As String = TestFolder.Make() & "/none.ini"
        Assert.Equal("d", ini.GetINIString(F, "s", "k", "d", 1024))
        ini.SetINIString(F, "s", "k", "v")
        Assert.Equal("d", ini.GetINIString(F, "other", "k", "d", 1024))
        Assert.Equal("d", ini.GetINIString(F, "s", "other", "d", 1024))
        Assert.Equal(7, ini.GetINIInt(F, "s", "other", 7, 1024))
    End Sub

    <Fact>
    Public Sub SetKeepsEveryOtherLineAndMatchesNamesWithoutCase()
        ' The folder does not exist yet.
        Dim F As String = TestFolder.Make() & "/new/dir/t.ini"
        ini.SetINIString(F, "A", "x", "1")
        ini.SetINIString(F, "B", "x", "3")
        ini.SetINIString(F, "a", "X", "9")
        ini.SetINIString(F, "A", "y", "2")
        Assert.Equal({"[A]", "X=9", "y=2", "[B]", "x=3"}, System.IO.File.ReadAllLines(F))

        System.IO.File.WriteAllLines(F, {"; note", "[A]", " x = 9 ", "", "[B]", "x=3"})
        ini.SetINIInt(F, "b", "z", 4)
        Assert.Equal({"; note", "[A]", " x = 9 ", "", "[B]", "x=3", "z=4"}, System.IO.File.ReadAllLines(F))
        Assert.Equal("9", ini.GetINIString(F, "A", "X", "", 1024))
    End Sub

    <Fact>
    Public Sub ValuesAreReadAsTheProfileApiReadsThem()
        Dim F As String = TestFolder.Make() & "/t.ini"
        System.IO.File.WriteAllLines(F, {"[s]", "n=12abc", "w=word", "long=abcdef"})
        ' Only the leading number counts, and a value with none gives 0.
        Assert.Equal(12, ini.GetINIInt(F, "s", "n", -1, 1024))
        Assert.Equal(0, ini.GetINIInt(F, "s", "w", -1, 1024))
        ' The size is a buffer size, so one character goes to its terminator.
        Assert.Equal("abc", ini.GetINIString(F, "s", "long", "", 4))
    End Sub

End Class
