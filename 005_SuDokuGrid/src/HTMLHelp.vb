''' <summary>
''' Wraps the HtmlHelpA entry point of hhctrl.ocx under three declarations. HtmlHelp and
''' HtmlHelpLongArg take an integer data argument, while the private HtmlHelpTopic takes a string so
''' that a page name can be passed. ShowHtmlHelp opens a page within a help file with
''' HH_DISPLAY_TOPIC, passing 0 as the owner window handle. The shared HH_ command constants select
''' the help action.
''' </summary>
Module HTMLHelp
    Public HelpStr, HelpName As String
    Public Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
    Public Const HH_DISPLAY_TOPIC As Short = &H0
    Public Const HH_SET_WIN_TYPE As Short = &H4
    Public Const HH_GET_WIN_TYPE As Short = &H5
    Public Const HH_GET_WIN_HANDLE As Short = &H6
    Public Const HH_DISPLAY_TEXT_POPUP As Short = &HE
    Public Const HH_HELP_CONTEXT As Short = &HF
    Public Const HH_TP_HELP_CONTEXTMENU As Short = &H10
    Public Const HH_TP_HELP_WM_HELP As Short = &H11

    Private Declare Function HtmlHelpTopic Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As String) As Integer

    Public Declare Function HtmlHelpLongArg Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

    Public Sub ShowHtmlHelp(ByVal tHelpFile As String, ByVal tHelpPage As String)
        HtmlHelpTopic(0, tHelpFile, HH_DISPLAY_TOPIC, tHelpPage)
    End Sub
End Module
