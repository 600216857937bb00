' Holds module-level state shared across the Create namespace: directory and file-name strings,
' one stream reader and writer, model counts, a message-form reference, and an HTML Help API
' import with its command codes.
Option Strict Off
Option Explicit On
Namespace Create
Module Module_Glob_Create
 Public CurDir_Create As String
 Public CurDir_Ready As String
 Public CurDir_Model As String
 Public SR As System.IO.StreamReader
 Public SW As System.IO.StreamWriter
 Public FileNameE As String
 Public FileNameI As String
 Public FileNameP As String
 Public FileNameM As String
 Public ModelName As String
 Public NComp As Integer
 Public NPar As Integer
 Public Форма1 As FormMess
 ''' <summary>
 ''' The alias binds the ANSI entry point of hhctrl.ocx, and Declare marshals strings as ANSI by
 ''' default, so pszFile matches what that entry expects.
 ''' </summary>
 Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As IntPtr, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As IntPtr) As Long

 Public Const HH_DISPLAY_TOPIC = &H0
 Public Const HH_HELP_CONTEXT = &HF
 Public Const HH_CLOSE_ALL = &H12
 Public hRet As Long

End Module
End Namespace
