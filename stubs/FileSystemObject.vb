' Stand-in for the Windows Scripting Runtime's FileSystemObject, which CreateObject finds by its
' ProgId here since there is no COM. Only FileExists, answered from the file system.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")> _
Public Class FileSystemObject

    Public Function FileExists(ByVal FileSpec As String) As Boolean
        Return System.IO.File.Exists(FileSpec)
    End Function

End Class
