''' <summary>
''' Splits and checks file paths by scanning strings. StripFileNamePath keeps the text after the
''' last backslash, and ReturnPathFromFile uses that name to keep the folder part. GetFileExtension
''' returns the text after the last dot unless a backslash follows it. CheckIfFileExists asks a
''' late-bound Scripting.FileSystemObject whether the path exists. Each routine turns on On Error
''' Resume Next, so errors continue instead of being raised.
''' </summary>
Module FileProcess

    Public FileLocation As String
    Public OpenedTemplateFileContent As String
    Public OutputHTMLLocaton As String

    Public Function CheckIfFileExists(ByRef DetermineFilePath As String) As Boolean

        On Error Resume Next

        Dim fs As Object
        fs = CreateObject("Scripting.FileSystemObject")
        If fs.FileExists(DetermineFilePath) = True Then
            CheckIfFileExists = True
        Else
            CheckIfFileExists = False
        End If
    End Function

    Public Function ReturnPathFromFile(ByVal RequestedFileName As String) As String

        On Error Resume Next

        Dim FilePath As String
        FilePath = StripFileNamePath(RequestedFileName)
        ' For "C:\a\b.txt" the name "b.txt" starts at 6, so "C:\a\" is kept, trailing backslash
        ' included. The name is looked for from the end, as it may also occur in a folder name.
        Dim PosStr As Integer = (InStrRev(RequestedFileName, FilePath)) - 1
        ReturnPathFromFile = Mid(RequestedFileName, 1, PosStr)

    End Function

    Public Function GetFileExtension(ByVal Filename As String)

        On Error Resume Next

        Dim DotPos As Integer
        Dim SlashPos As Integer

        ' The scan runs from the end, so the first dot found is the last one. The last backslash
        ' is then found the same way. For "C:\a.b\c" the dot is at 5 and the backslash at 7, so an
        ' empty extension is returned.
        For i As Integer = Len(Filename) To 1 Step -1

            If (Mid(Filename, i, 1) = ".") Then
                DotPos = i
                For y As Integer = Len(Filename) To 1 Step -1
                    If (Mid(Filename, y, 1) = "\") Then
                        SlashPos = y
                        Exit For
                    End If
                Next y
                Exit For
            End If

        Next i

        If SlashPos > DotPos Then
            GetFileExtension = ""
            Exit Function
        End If

        If DotPos = 0 Then
            GetFileExtension = ""
            Exit Function
        End If

        ' For "f.txt" DotPos is 2, so 3 characters are taken from position 3, giving "txt". A
        ' trailing dot gives an empty string.
        GetFileExtension = Mid(Filename, DotPos + 1, Len(Filename) - DotPos)

    End Function


    Public Function StripFileNamePath(ByVal FullPath As String) As String

        On Error Resume Next

        Dim FileName As String = FullPath
        Dim SlashPos As Integer
        Dim NextSlashPos As Integer

        ' InStr is stepped forward until no backslash remains, leaving SlashPos on the last one.
        ' With no backslash SlashPos stays 0, and the whole input is returned.
        NextSlashPos = InStr(FullPath, "\")
        Do While NextSlashPos <> 0
            SlashPos = NextSlashPos
            NextSlashPos = InStr(SlashPos + 1, FullPath, "\")
        Loop

        If SlashPos > 0 Then FileName = Mid(FullPath, SlashPos + 1)
        StripFileNamePath = FileName

    End Function

End Module
