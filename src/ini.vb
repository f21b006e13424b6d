''' <summary>
''' Reads and writes Windows-style profile files ([section] then key=value lines). Section and key
''' names match without regard to case; a missing file, section or key gives the default.
''' </summary>
Public Module ini

    ''' <summary>
    ''' size is the buffer size of the profile API, so at most size - 1 characters come back.
    ''' </summary>
    Public Function GetINIString(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String, ByVal Size As Integer) As String
        Dim Result As String = DefaultValue
        If System.IO.File.Exists(FileName) Then
            Dim Lines() As String = System.IO.File.ReadAllLines(FileName)
            Dim Index As Integer = FindKey(Lines, FindSection(Lines, Section), Key)
            If Index >= 0 Then Result = Lines(Index).Substring(Lines(Index).IndexOf("=") + 1).Trim
        End If
        If Result Is Nothing Then Result = ""
        If Result.Length > Size - 1 Then Result = Result.Substring(0, Math.Max(Size - 1, 0))
        Return Result
    End Function

    ''' <summary>
    ''' Like the profile API, the leading number of the value is taken, so "12abc" gives 12 and a
    ''' value with no number gives 0.
    ''' </summary>
    Public Function GetINIInt(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Integer, ByVal Size As Integer) As Integer
        Return CInt(Val(GetINIString(FileName, Section, Key, DefaultValue.ToString, Size)))
    End Function

    ''' <summary>
    ''' Creates the file, its folder, the section or the key as needed; every other line is kept.
    ''' </summary>
    Public Sub SetINIString(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As New List(Of String)
        If System.IO.File.Exists(FileName) Then
            Lines.AddRange(System.IO.File.ReadAllLines(FileName))
        Else
            Dim Folder As String = System.IO.Path.GetDirectoryName(FileName)
            If Folder <> "" Then System.IO.Directory.CreateDirectory(Folder)
        End If

        Dim SectionIndex As Integer = FindSection(Lines, Section)
        Dim KeyIndex As Integer = FindKey(Lines, SectionIndex, Key)
        If KeyIndex >= 0 Then
            Lines(KeyIndex) = Key & "=" & Value
        ElseIf SectionIndex >= 0 Then
            ' The key goes after the last non-blank line of its section.
            Dim Last As Integer = SectionIndex
            For I As Integer = SectionIndex + 1 To Lines.Count - 1
                If IsSection(Lines(I)) Then Exit For
                If Lines(I).Trim <> "" Then Last = I
            Next
            Lines.Insert(Last + 1, Key & "=" & Value)
        Else
            Lines.Add("[" & Section & "]")
            Lines.Add(Key & "=" & Value)
        End If
        System.IO.File.WriteAllLines(FileName, Lines.ToArray)
    End Sub

    Public Sub SetINIInt(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
        SetINIString(FileName, Section, Key, Value.ToString)
    End Sub

    Private Function IsSection(ByVal Line As String) As Boolean
        Return Line.Trim.StartsWith("[") And Line.Trim.EndsWith("]")
    End Function

    ''' <summary>
    ''' Returns the index of the [Section] line, or -1.
    ''' </summary>
    Private Function FindSection(ByVal Lines As IList(Of String), ByVal Section As String) As Integer
        For I As Integer = 0 To Lines.Count - 1
            If IsSection(Lines(I)) AndAlso String.Equals(Lines(I).Trim.Trim("["c, "]"c).Trim, Section.Trim, StringComparison.OrdinalIgnoreCase) Then Return I
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Returns the index of the Key=... line inside the section that starts at SectionIndex, or -1.
    ''' </summary>
    Private Function FindKey(ByVal Lines As IList(Of String), ByVal SectionIndex As Integer, ByVal Key As String) As Integer
        If SectionIndex < 0 Then Return -1
        For I As Integer = SectionIndex + 1 To Lines.Count - 1
            If IsSection(Lines(I)) Then Exit For
            If Lines(I).Contains("=") AndAlso String.Equals(Lines(I).Substring(0, Lines(I).IndexOf("=")).Trim, Key.Trim, StringComparison.OrdinalIgnoreCase) Then Return I
        Next
        Return -1
    End Function

End Module
