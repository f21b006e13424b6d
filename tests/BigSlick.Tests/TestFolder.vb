''' <summary>
''' A new folder under the temporary folder for one test.
''' </summary>
Public Module TestFolder
    Public Function Make() As String
        Dim Folder As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "BigSlick.Tests", Guid.NewGuid.ToString("N"))
        System.IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function
End Module
