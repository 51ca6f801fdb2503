' Stand-in for the registration check. No registration can be verified here, so RegUser always
' answers False and every start shows the evaluation dialog.
Module Registration

    Public Function RegUser() As Boolean
        Return False
    End Function

End Module
