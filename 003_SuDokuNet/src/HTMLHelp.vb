Module HTMLHelp
    Public Const HH_DISPLAY_TOPIC As Short = &H0
    Public Const HH_SET_WIN_TYPE As Short = &H4
    Public Const HH_GET_WIN_TYPE As Short = &H5
    Public Const HH_GET_WIN_HANDLE As Short = &H6
    Public Const HH_DISPLAY_TEXT_POPUP As Short = &HE 'display string resource id or text in a popup window
    Public Const HH_HELP_CONTEXT As Short = &HF 'display mapped numeric value in dwData
    Public Const HH_TP_HELP_CONTEXTMENU As Short = &H10 'text popup help, same as WinHelp HELP_CONTEXTMENU
    Public Const HH_TP_HELP_WM_HELP As Short = &H11 'text popup help, same as WinHelp HELP_WM_HELP
    Public HelpStr As String
    Public HelpName As String

    Public Declare Function HtmlHelpCall Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, _
     ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' dwData is a String here, so the topic name goes to the same HtmlHelpA entry point as an ANSI
    ''' text pointer.
    ''' </summary>
    Private Declare Function HtmlHelpTopic Lib "hhctrl.ocx" Alias "HtmlHelpA" ( _
    ByVal hwnd As Integer, _
    ByVal lpHelpFile As String, _
    ByVal wCommand As Integer, ByVal dwData As String) As Integer

    Declare Function HtmlHelpLongArg Lib "hhctrl.ocx" Alias "HtmlHelpA" ( _
        ByVal hwndCaller As Integer, _
        ByVal pszFile As String, _
        ByVal uCommand As Integer, _
        ByVal dwData As Integer _
        ) As Integer

    Sub ShowHtmlHelp(ByVal tHelpFile As String, ByVal tHelpPage As String)
        ' The caller handle is 0, so the help viewer opens with no owner window, showing the topic
        ' tHelpPage inside tHelpFile.
        HtmlHelpTopic(0, tHelpFile, HH_DISPLAY_TOPIC, tHelpPage)
    End Sub

End Module
