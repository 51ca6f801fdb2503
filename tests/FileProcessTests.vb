Public Class FileProcessTests

    <Fact>
    Public Sub CheckIfFileExistsAnswersFromTheFileSystem()
        Dim existing As String = IO.Path.GetTempFileName()
        Try
            Assert.True(CheckIfFileExists(existing))
            Assert.False(CheckIfFileExists(existing & ".missing"))
        Finally
            IO.File.Delete(existing)
        End Try
    End Sub

    <Fact>
    Public Sub PathHelpersSplitBackslashPaths()
        Assert.Equal("C:\a\", ReturnPathFromFile("C:\a\b.txt"))
        Assert.Equal("b.txt", StripFileNamePath("C:\a\b.txt"))
        Assert.Equal("txt", GetFileExtension("C:\a\b.txt"))
        ' No backslash: the whole name is the file and there is no folder.
        Assert.Equal("b.txt", StripFileNamePath("b.txt"))
        Assert.Equal("", ReturnPathFromFile("b.txt"))
        ' A dot in a folder name, and a name with no dot at all, give no extension.
        Assert.Equal("", GetFileExtension("C:\a.b\file"))
        Assert.Equal("", GetFileExtension("C:\a\file"))
    End Sub

End Class
