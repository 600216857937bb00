Namespace Ready
''' <summary>
''' Values that Form_Koshi and Form_Cont share.
''' </summary>
Module Module_Glob_Ready
    Public NComp As Integer
    Public WorkDirRe As String
    Public NrmP() As Double
    Public PntP() As Double
    Public txtFont_CN As Font = New Font("Courier New", 9.0F, FontStyle.Bold)
    ''' <summary>
    ''' Set by Form_Cont: False when the user answered Yes (go on), True for No.
    ''' </summary>
    Public Finish_Resl As Boolean
End Module
End Namespace
