''' <summary>
''' Binds the HTML Help API. The constants are command codes passed as the uCommand argument of
''' HtmlHelp, which picks what the help viewer does.
''' </summary>
Module Launch_HTML_Help

    Public Const HH_DISPLAY_TOPIC As Short = &H0S
    Public Const HH_DISPLAY_TOC As Short = &H1S
    Public Const HH_DISPLAY_INDEX As Short = &H2S
    Public Const HH_SET_WIN_TYPE As Short = &H4S
    Public Const HH_GET_WIN_TYPE As Short = &H5S
    Public Const HH_GET_WIN_HANDLE As Short = &H6S
    Public Const HH_DISPLAY_TEXT_POPUP As Short = &HES
    Public Const HH_HELP_CONTENT As Short = &HFS
    Public Const HH_TP_HELP_CONTEXTMENU As Short = &H10S
    Public Const HH_TP_HELP_WM_HELP As Short = &H11S

    ''' <summary>
    ''' Aliased to the ANSI entry point, so string arguments are marshaled as ANSI.
    ''' </summary>
    Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

End Module
