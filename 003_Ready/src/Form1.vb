' Declares the state of a Windows Forms window, Form1: its controls, the numbers, arrays, streams
' and drawing objects its routines share, and two entry points into native libraries. Only
' declarations appear, with no methods, so each array, stream and Graphics field starts as Nothing
' and must be assigned before use. The parameter names of Solve and RiSolve match Double array
' fields such as F_Y and H_Risolv. System.IO supplies the StreamReader, StreamWriter and Stream
' field types.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing.Drawing2D

Namespace Ready
Partial Public Class Form1
    Inherits Form

#Region " Programm_StartUp "
    'Компоненты
    Friend WithEvents Panel_Compon As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend WithEvents lets other types in the same assembly reach these controls. A Form1 method
    ''' with a Handles clause naming one of them is attached to whatever control the field holds at
    ''' the time: assigning a new control moves the handler to it, and assigning Nothing detaches
    ''' it.
    ''' </summary>
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents PictureBox_Research As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel_Resl_R As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox_Resl_R As System.Windows.Forms.RichTextBox
    Friend WithEvents txb_NALPHA As System.Windows.Forms.TextBox
#End Region
#Region " Declare "
    ''' <summary>
    ''' This container stays Nothing until something assigns it, so any code that disposes through
    ''' it has to test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing. VB string concatenation treats
    ''' Nothing as empty, so CurDir_Model &amp; "name" gives just "name" while the field is unset.
    ''' </summary>
    Dim CurDir_Model As String, CurDir_Cr_Model As String
    ''' <summary>
    ''' These counts start at 0. ReDim takes the last index, not a length, so ReDim a(NComp) with
    ''' NComp = 3 gives four slots, indices 0 to 3.
    ''' </summary>
    Dim NComp As Integer, NParm As Integer
    ''' <summary>
    ''' Empty parentheses make Zmin, Zmax and Xo array fields that are Nothing until a ReDim gives
    ''' them bounds; indexing them before that throws NullReferenceException.
    ''' </summary>
    Dim Zmin() As Double
    Dim Zmax() As Double
    Dim Xo() As Double
    Dim H As Double
    Dim Ig As Integer
    Dim Jg As Integer
    Dim Kg As Integer
    Dim Am As Double, Bm As Double, Cm As Double, Dm As Double, Xmin As Double, Xmax As Double
    Dim AmR As Double, BmR As Double, CmR As Double, DmR As Double
    ''' <summary>
    ''' NALPHA, QMIN, QMAX and QSOLV share names with the text boxes txb_NALPHA, txb_QMIN, txb_QMAX
    ''' and txb_QSOLV. A box holds text and a field holds a number, so a conversion has to sit
    ''' between them, and CDbl on an empty string throws InvalidCastException.
    ''' </summary>
    Dim NALPHA As Integer
    Dim QMIN As Double
    Dim QMAX As Double
    Dim QSOLV As Double
    ''' <summary>
    ''' H1N, YY1N1, U11N and U21N match the text boxes txb_H1N, txb_YY1N1, txb_U11N and txb_U21N. As
    ''' arrays, they are Nothing until sized.
    ''' </summary>
    Dim H1N() As Double
    Dim YY1N1() As Double
    Dim U11N() As Double
    Dim U21N() As Double
    Dim Num_Resch As Integer
    ''' <summary>
    ''' XIJ is two-dimensional. ReDim XIJ(2, 4) gives 3 by 5 = 15 elements, and ReDim Preserve may
    ''' change only its last dimension without losing data.
    ''' </summary>
    Dim XIJ(,) As Double
    ''' <summary>
    ''' H_Risolv, YY_Risolv, U1_Risolv and U2_Risolv carry the names of RiSolve's ByRef Double
    ''' parameters, so the native routine gets a pointer and may overwrite what it receives.
    ''' </summary>
    Dim H_Risolv() As Double
    Dim YY_Risolv() As Double
    Dim U1_Risolv() As Double
    Dim U2_Risolv() As Double
    ''' <summary>
    ''' F_Y is named after the first parameter of both Solve and RiSolve.
    ''' </summary>
    Dim F_Y() As Double
    ''' <summary>
    ''' Rectangle is a structure, so this field is never Nothing. Until assigned, it sits at 0,0
    ''' with width and height 0.
    ''' </summary>
    Dim rectBoundsI As Rectangle
    Dim DiagName As String
    ''' <summary>
    ''' One Dim mixes scalar Integers T1G and T2G with the Integer arrays Y1G and Y2G. The
    ''' parentheses after a name, not the As clause, make it an array.
    ''' </summary>
    Dim T1G As Integer, T2G As Integer, Y1G() As Integer, Y2G() As Integer
    ''' <summary>
    ''' One StreamWriter field is shared by all of the form's routines. Assigning a new writer does
    ''' not close the one it replaces, so the holder must Close or Dispose it first, or text still
    ''' in its buffer may never reach the file.
    ''' </summary>
    Dim SW As StreamWriter
    Dim CurDir_Cr As String, CurDir_Re As String
    Dim ModelName As String
    ''' <summary>
    ''' With two reader fields, two files can be read at once. As with SW, each stays open until it
    ''' is closed explicitly, whatever happens to the field.
    ''' </summary>
    Dim SR As StreamReader
    Dim SR1 As StreamReader
    Dim FileNameC As String, FileNameP As String, FileNameM As String
    ''' <summary>
    ''' Typed as the base Stream class, this field accepts any stream subtype. It is Nothing until
    ''' assigned.
    ''' </summary>
    Dim myStream As System.IO.Stream
    ''' <summary>
    ''' These Label and TextBox arrays start as Nothing. After a ReDim, each element is still
    ''' Nothing until created with New, and it shows only once added to some container's Controls
    ''' collection.
    ''' </summary>
    Dim lblNameComp() As Label, tbxValComp() As TextBox
    ''' <summary>
    ''' The parameter rows use three arrays, two of Label and one of TextBox, each sized separately,
    ''' so their bounds have to be kept equal by whatever fills them.
    ''' </summary>
    Dim lblNamePar() As Label, lbl1NamePar() As Label, tbxValPar() As TextBox
    ''' <summary>
    ''' txb_Ic/lbl_Clr and txb_IcR/lbl_ClrR are two parallel TextBox/Label array pairs. The same
    ''' rules hold: Nothing until sized, and every element Nothing until created.
    ''' </summary>
    Dim txb_Ic() As TextBox
    Dim lbl_Clr() As Label
    Dim txb_IcR() As TextBox
    Dim lbl_ClrR() As Label
    Dim lbl_NPar() As Label
    Dim lbl_VPar() As Label
    ''' <summary>
    ''' Tmin and Tmax match the text boxes txb_Tmin and txb_Tmax. LTmax is an Integer among Doubles,
    ''' so storing a fractional value in it rounds: 2.5 becomes 2 and 3.5 becomes 4, by banker's
    ''' rounding.
    ''' </summary>
    Dim Tmin As Double, Tmax As Double, Tmax0 As Double, LTmax As Integer
    Dim Zag10 As String
    Dim Zag20 As String
    ''' <summary>
    ''' Graphics fields let separate routines keep drawing on one surface between calls. A Graphics
    ''' wraps an unmanaged device context, so whoever assigns one owns it, must Dispose it, and must
    ''' stop using it once the surface it came from is gone.
    ''' </summary>
    Dim objGraph_I As Graphics
    Dim objGraph_S As Graphics
    Dim objGraph_3 As Graphics
    Dim Opt_Graph As String
    ''' <summary>
    ''' Fi, Te, dFi, dTe and eps share names with the text boxes txt_Fi, txt_Te, txt_dFi, txt_dTe
    ''' and txt_eps. All these Doubles start at 0.0.
    ''' </summary>
    Dim ro As Double, Fi As Double, Te As Double, dFi As Double, dTe As Double, eps As Double, Peps As Double
    Dim sf As Double, cf As Double, st As Double, ct As Double
    Dim Ax As Double, Bx As Double, Cy As Double, Dy As Double
    ''' <summary>
    ''' Math.PI / 2 is 1.5707963267948966, so this constant is larger by about 3.4e-15. As a Private
    ''' Const, it cannot change at run time.
    ''' </summary>
    Private Const PId2 As Double = 1.5707963267949
    ''' <summary>
    ''' The type is Color, not Pen. Until assigned it is Color.Empty, whose alpha is 0, so a Pen
    ''' built from it draws nothing visible.
    ''' </summary>
    Dim Pens_Blue As Color
    ''' <summary>
    ''' XYZ_I is a two-dimensional Double array, Nothing until a ReDim gives both of its bounds.
    ''' </summary>
    Dim XYZ_I(,) As Double
    ''' <summary>
    ''' Xfn, Yfn, Zfn, Rfn and Sfn are separate arrays. Sizing one leaves the rest Nothing, so each
    ''' needs its own ReDim.
    ''' </summary>
    Dim Xfn() As Double, Yfn() As Double, Zfn() As Double, Rfn() As Double, Sfn() As Double
    ''' <summary>
    ''' These Integer coordinates start at 0 and keep their last value between calls, since they are
    ''' fields, not locals.
    ''' </summary>
    Dim CurX As Integer, CurY As Integer

    ''' <summary>
    ''' Binds to a routine exported from RiSolve.DLL. The library is found and loaded at the first
    ''' call, not when the form loads, so a missing file or export raises DllNotFoundException or
    ''' EntryPointNotFoundException at that call. Ansi affects only string arguments, and none are
    ''' passed. Every argument is ByRef, so each travels as a pointer and the native side can change
    ''' the caller's variable.
    ''' </summary>
    Public Declare Ansi Sub RiSolve Lib "RiSolve.DLL" (ByRef F_Y As Double, ByRef I_Param As Integer, ByRef p As Double, ByRef F_Risolv As Double, ByRef I_Risolv As Integer, ByRef H_Risolv As Double, ByRef YY_Risolv As Double, ByRef U1_Risolv As Double, ByRef U2_Risolv As Double)
    ''' <summary>
    ''' Solve follows the same binding rules as RiSolve, with five pointer arguments. F_Y, I_Param
    ''' and p appear in both declarations with the same types.
    ''' </summary>
    Public Declare Ansi Sub Solve Lib "Solve.DLL" (ByRef F_Y As Double, ByRef F_Param As Double, ByRef I_Param As Integer, ByRef I_Y As Integer, ByRef p As Double)
#End Region
#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' A control field read before the form's setup assigns it is still Nothing, and using it
    ''' throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Panel_Resl_I As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox_Results As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' ContextMenu and MenuItem are the older Windows Forms menu classes. A ContextMenu pops up
    ''' only when attached through a control's ContextMenu property, and each MenuItem raises Click,
    ''' which Handles clauses on these WithEvents fields can catch.
    ''' </summary>
    Friend WithEvents ContextMenu_Meth_S As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu_Meth_I As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu_Run_I As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Clear_I As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_Run_S As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Clear_S As System.Windows.Forms.MenuItem
    Friend WithEvents txt_eps As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txb_ACCEL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_dTe As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt_dFi As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_Te As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txt_Fi As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txb_Nums As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txb_QMIN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txb_Nums_S As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenu_Int_Tab As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Int_Tab As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_Stat_Tab As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Stat_Tab As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Meth_Def_Sta As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Meth_Def_Int As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Meth_Sav_Int As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Meth_Sav_Sta As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_Comp_I As System.Windows.Forms.ContextMenu
    Friend WithEvents txb_QMAX As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenu_Par_I As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Comp_I_Def As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Comp_I_Save As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Par_I_Def As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Par_I_Sav As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents lbl_j As System.Windows.Forms.Label
    Friend WithEvents lbl_i As System.Windows.Forms.Label
    Friend WithEvents lbl_Phas As System.Windows.Forms.Label
    Friend WithEvents txtJg As System.Windows.Forms.TextBox
    Friend WithEvents txtIg As System.Windows.Forms.TextBox
    Friend WithEvents lblPhase As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents txtKgS As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lbl_PhasS As System.Windows.Forms.Label
    Friend WithEvents txtJgS As System.Windows.Forms.TextBox
    Friend WithEvents txtIgS As System.Windows.Forms.TextBox
    Friend WithEvents lblPhaseS As System.Windows.Forms.Label
    ''' <summary>
    ''' Older ToolBar buttons raise no Click of their own. The bar's ButtonClick event passes the
    ''' pressed ToolBarButton in e.Button, so a handler tells buttons apart by comparing it against
    ''' fields such as ToolBarButton_V.
    ''' </summary>
    Friend WithEvents ToolBar_3D As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_V As System.Windows.Forms.ToolBarButton
    Friend WithEvents txb_HSTEP As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton38 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButto_N As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton39 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_L As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton40 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_P As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Phase_P As System.Windows.Forms.Panel
    Friend WithEvents Panel_Phase_S As System.Windows.Forms.Panel
    ''' <summary>
    ''' An ImageList supplies images by index to controls whose ImageList property points at it. An
    ''' ImageIndex past its count shows no image.
    ''' </summary>
    Friend WithEvents ImageList_Int_Stat As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A StatusBar shows its StatusBarPanel items only while ShowPanels is True. Otherwise it shows
    ''' its own Text.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' TabControl_Int and TabControl_Stat are separate TabControl fields beside
    ''' TabControl_Int_Stat. A TabPage shows only under the TabControl whose TabPages collection
    ''' holds it.
    ''' </summary>
    Friend WithEvents TabControl_Int_Stat As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Int As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Stat As System.Windows.Forms.TabPage
    Friend WithEvents TabControl_Int As System.Windows.Forms.TabControl
    Friend WithEvents TabControl_Stat As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Comp_Param As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Meth As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Graph As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Resl As System.Windows.Forms.TabPage
    Friend WithEvents txb_QSOLV As System.Windows.Forms.TextBox
    Friend WithEvents TabPage_Meth_S As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Graph_S As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Resl_S As System.Windows.Forms.TabPage
    Friend WithEvents tlb_Com_Par As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Compon As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Param As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlb_Meth_I As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton35 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton36 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton37 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Method_M As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton43 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_M As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton45 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit_M As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar_Integr As System.Windows.Forms.ToolBar
    Friend WithEvents txb_H00 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton_SI1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_SI2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Components As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Run As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Continue As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_I As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit_I As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolBar_Results As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton_SR1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_SR2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Table As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_R As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exir_R As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar_Research As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txb_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton_Calc As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Comp_Rs As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Draw_Rs As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_Rs As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit_Rs As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar_Data_Rsh As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Method_S As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_Rsh As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit_rsh As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar_Resl_R As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txb_LIMIT0 As System.Windows.Forms.TextBox
    Friend WithEvents ImageList_In_ST_32 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton_Tab_S As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_S As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit_S As System.Windows.Forms.ToolBarButton
    Friend WithEvents pnl_IniDat As System.Windows.Forms.Panel
    Friend WithEvents lblIniDat As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnl_ModPar As System.Windows.Forms.Panel
    Friend WithEvents lblModPar As System.Windows.Forms.Label
    Friend WithEvents pnl_MetPar As System.Windows.Forms.Panel
    Friend WithEvents txb_I_Ypos As System.Windows.Forms.TextBox
    Friend WithEvents lblMP5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMP9 As System.Windows.Forms.TextBox
    Friend WithEvents txtMP8 As System.Windows.Forms.TextBox
    Friend WithEvents txtMP7 As System.Windows.Forms.TextBox
    Friend WithEvents txtMP1 As System.Windows.Forms.TextBox
    Friend WithEvents txb_HMIN As System.Windows.Forms.TextBox
    Friend WithEvents lblMP14 As System.Windows.Forms.Label
    Friend WithEvents txb_HMAX As System.Windows.Forms.TextBox
    Friend WithEvents lblMP13 As System.Windows.Forms.Label
    Friend WithEvents txb_H0 As System.Windows.Forms.TextBox
    Friend WithEvents lblMP12 As System.Windows.Forms.Label
    Friend WithEvents txb_RTOL As System.Windows.Forms.TextBox
    Friend WithEvents txb_IPREDICT As System.Windows.Forms.TextBox
    Friend WithEvents lblMP10 As System.Windows.Forms.Label
    Friend WithEvents txb_MXHNIL As System.Windows.Forms.TextBox
    Friend WithEvents txtMP6 As System.Windows.Forms.TextBox
    Friend WithEvents lblMP9 As System.Windows.Forms.Label
    Friend WithEvents txtMP5 As System.Windows.Forms.TextBox
    Friend WithEvents txb_MXSTEP As System.Windows.Forms.TextBox
    Friend WithEvents lblMP8 As System.Windows.Forms.Label
    Friend WithEvents txb_MAXORD As System.Windows.Forms.TextBox
    Friend WithEvents txtMP4 As System.Windows.Forms.TextBox
    Friend WithEvents lblMP7 As System.Windows.Forms.Label
    Friend WithEvents txtMP2 As System.Windows.Forms.TextBox
    Friend WithEvents txb_IOPT As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblMP6 As System.Windows.Forms.Label
    Friend WithEvents txb_MF As System.Windows.Forms.TextBox
    Friend WithEvents lblMP4 As System.Windows.Forms.Label
    Friend WithEvents txb_H As System.Windows.Forms.TextBox
    Friend WithEvents lblMP3 As System.Windows.Forms.Label
    Friend WithEvents txb_Xmax As System.Windows.Forms.TextBox
    Friend WithEvents txb_Xmin As System.Windows.Forms.TextBox
    Friend WithEvents txb_ATOL As System.Windows.Forms.TextBox
    Friend WithEvents txb_Tmax As System.Windows.Forms.TextBox
    Friend WithEvents txb_Tmin As System.Windows.Forms.TextBox
    Friend WithEvents lblMP2 As System.Windows.Forms.Label
    Friend WithEvents lblMP11 As System.Windows.Forms.Label
    Friend WithEvents txb_EXACT As System.Windows.Forms.TextBox
    Friend WithEvents lblMP1 As System.Windows.Forms.Label
    Friend WithEvents lblMetPar As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A PictureBox repaints from its Image. Drawing through a Graphics taken from the control,
    ''' rather than from the Image, is lost at the next repaint.
    ''' </summary>
    Friend WithEvents ListBox_Plots As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox_Graph As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel_Phys As System.Windows.Forms.Panel
    Friend WithEvents lblPhysical As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' txb_XMAX_S and txb_XMIN_S differ from txb_Xmax and txb_Xmin only by the _S suffix and letter
    ''' case. They are distinct fields, so reading one never reads the other.
    ''' </summary>
    Friend WithEvents txb_XMAX_S As System.Windows.Forms.TextBox
    Friend WithEvents Label_Compon As System.Windows.Forms.Label
    Friend WithEvents txb_XMIN_S As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txb_VU2s As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents txb_NU2s As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents txb_U21N As System.Windows.Forms.TextBox
    Friend WithEvents txb_VU1s As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents txb_EMIN As System.Windows.Forms.TextBox
    Friend WithEvents txb_NU1s As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents txb_U11N As System.Windows.Forms.TextBox
    Friend WithEvents txb_VYYs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents txb_NYYs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents txb_VHs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents txb_NHs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents txb_YY1N1 As System.Windows.Forms.TextBox
    Friend WithEvents txb_H1N As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Nstep As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txb_Nturn As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txb_Nbif As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txb_NDEX As System.Windows.Forms.TextBox
    Friend WithEvents txb_STAB As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txb_EMAX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents txb_IPARAM As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
#End Region
End Class
End Namespace
