Namespace Create
Public Class CHelpC


    ''' <summary>
    ''' Declares the ANSI HtmlHelp entry point of hhctrl.ocx; every method passes 0 as the caller
    ''' window handle.
    ''' </summary>
    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias _
            "HtmlHelpA" (ByVal hwndCaller As Integer, _
            ByVal pszFile As String, _
            ByVal uCommand As Integer, _
            ByVal dwData As Integer) As Integer

    Private Const HH_DISPLAY_TOPIC As Long = 0
    Private Const HH_HELP_CONTEXT As Long = 15
    Private Const HH_CLOSE_ALL = 18
    Public Sub Show(ByVal NewFile As String)
        hRet = HtmlHelp(0, NewFile, HH_DISPLAY_TOPIC, 0)
    End Sub
    Public Sub Show123(ByVal NewFile As String, ByVal IDH_ As Integer)
        ' IDH_ is passed as dwData, the context ID that the help file maps to a topic.
        hRet = HtmlHelp(0, NewFile, HH_HELP_CONTEXT, IDH_)
    End Sub
    Public Sub Close_()
        ' Closing all help windows needs no file, so an empty path is passed.
        hRet = HtmlHelp(0, "", HH_CLOSE_ALL, 0)
    End Sub

End Class
End Namespace
