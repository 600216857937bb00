' Declares the fields of a Windows Forms window that is split across partial class declarations.
' The fields are the designer's controls, held as Friend WithEvents references, plus a private
' block of working state: file readers and writers, path and text strings, counters, and arrays of
' values, names and runtime controls. Only declarations appear here, with no initializers, so
' every field starts at its type's default value. Four Shared RichTextBox references are shared by
' every instance of the form. Option Strict On rejects implicit narrowing conversions and late
' binding, so for example Double to Integer or String to Integer needs CInt, CType or a Parse
' call.
Option Strict On
Option Explicit On 

Imports System.IO

Namespace Create

Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form
 


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods of the class bind to these controls' events through Handles clauses.
    ''' Assigning a different object to one of these fields moves its Handles bindings to the new
    ''' object, and assigning Nothing detaches them. Friend access makes each control reachable from
    ''' any code in the same assembly.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ToolBarButton raises no click event of its own. Clicks arrive through the owning ToolBar's
    ''' ButtonClick event, and e.Button tells which button it was.
    ''' </summary>
    Friend WithEvents ToolBarButton44 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A RichTextBox's LoadFile and SaveFile default to RTF format. Reading or writing plain text
    ''' needs RichTextBoxStreamType.PlainText, or else the Text property.
    ''' </summary>
    Friend WithEvents rtb_Comp1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Create_Equa As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton58 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton47 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' The StatusBarPanel objects display their text only while the StatusBar's ShowPanels property
    ''' is True. Otherwise the bar shows only its own Text.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Create_Comp As System.Windows.Forms.Panel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rtb_Equa As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton41 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A toolbar button picks its picture by ImageIndex from the ImageList assigned to its ToolBar.
    ''' An index outside the list shows no image.
    ''' </summary>
    Friend WithEvents ImageList_C As System.Windows.Forms.ImageList
    ''' <summary>
    ''' FileName is meaningful only when ShowDialog returns DialogResult.OK. On Cancel the property
    ''' keeps its previous value.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolBarButton64 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem_Meth As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton66 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rtb_Parm1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControl_Main As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Start As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Model_Create As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Main As System.Windows.Forms.TabPage
    Friend WithEvents Panel_Create_ReMo As System.Windows.Forms.Panel
    Friend WithEvents TabPage_Ready_Models As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton_Sep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Sep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents pnlZast1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Create_Parm As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Urav As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so reading the
    ''' selection needs that check first.
    ''' </summary>
    Friend WithEvents ComboBox_ModList As System.Windows.Forms.ComboBox
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList_Create1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabControl_Start As System.Windows.Forms.TabControl
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabPage_Start_Main As System.Windows.Forms.TabPage
    Friend WithEvents tbb_MC_Equa_PSPad As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabControl_Create As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A ContextMenu appears only when it is assigned to a control's ContextMenu property or shown
    ''' with Show. Each MenuItem reports a choice through its own Click event.
    ''' </summary>
    Friend WithEvents ContextMenu_Comp As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu_Parm As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu_Maple As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem_About As System.Windows.Forms.MenuItem
    Friend WithEvents mi_MC_Equa_EquaClear As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabPage_Comp1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Parm1 As System.Windows.Forms.TabPage
    Friend WithEvents ContextMenu_Parm_Dflt As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton37 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Meth0 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem_Parm_Dflt As System.Windows.Forms.MenuItem
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Equa As System.Windows.Forms.Panel
    ''' <summary>
    ''' All buttons on this ToolBar share one ButtonClick event. Handlers tell them apart by
    ''' comparing e.Button with the tbb_ fields.
    ''' </summary>
    Friend WithEvents tb_MC_Main As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton40 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_PS_Main As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_PS_Main_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Meth_All As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbb_PS_Main_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_MC_Equa As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_MC_Meth_Comp_G As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbb_MC_Equa_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Equa_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents mi_Syntax As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents mi_Solve As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_MC_Meth_All As System.Windows.Forms.ContextMenu
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ImageList_24 As System.Windows.Forms.ImageList
    Friend WithEvents mi_RiSolve As System.Windows.Forms.MenuItem
    Friend WithEvents Panel_for_G As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_ModList As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents cm_PS_Main_Help As System.Windows.Forms.ContextMenu
    Friend WithEvents TabPage_Equations As System.Windows.Forms.TabPage
    Friend WithEvents tbb_MC_Main_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Main_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mi_MC_Meth_All_Save As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbb_MC_Meth_Meth_0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mi_MC_Meth_All_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel_Meth2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents cm_MC_Equa_Read As System.Windows.Forms.ContextMenu
    Friend WithEvents cm_MC_Equa_Save As System.Windows.Forms.ContextMenu
    Friend WithEvents tbb_MC_Equa_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Equa_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Text is never Nothing for a TextBox, but it can be empty. Callers that need a name must test
    ''' the length themselves.
    ''' </summary>
    Friend WithEvents txb_NewModNam As System.Windows.Forms.TextBox
    Friend WithEvents TabPage_Methods As System.Windows.Forms.TabPage
    ''' <summary>
    ''' RadioButtons uncheck each other automatically only among siblings in the same parent
    ''' container. A GroupBox such as gb_Anal starts a separate group for the buttons it contains.
    ''' </summary>
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Meth1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton56 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_PS_ReMo As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton60 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_PS_ReMo_Work As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_PS_ReMo_Dele As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton54 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_PS_ReMo_Refr As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_PS_ReMo_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton52 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_PS_ReMo_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_Maple As System.Windows.Forms.MenuItem
    Friend WithEvents tbb_MC_Meth_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton57 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Under Option Strict, the text of these boxes must be converted explicitly before it can go
    ''' into NComp or NParm. Integer.TryParse returns False for "" or "12a" and leaves 0, while "12"
    ''' yields 12.
    ''' </summary>
    Friend WithEvents txb_NComp As System.Windows.Forms.TextBox
    Friend WithEvents txb_NParm As System.Windows.Forms.TextBox
    Friend WithEvents tb_MC_Parm1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_MC_Parm1_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbb_MC_Parm1_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_MC_Comp1_Temp As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Parm1_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Parm1_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_MC_Comp1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_MC_Meth_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Comp1_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Comp1_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Comp1_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_MC_Comp1_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_MC_Parm1_Temp As System.Windows.Forms.MenuItem
    Friend WithEvents mi_MC_Comp1_Find As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_MC_Comp1_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents mi_MC_Parm1_Find As System.Windows.Forms.MenuItem
    Friend WithEvents mi_MC_Parm1_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents mi_MC_Equa_Temp As System.Windows.Forms.MenuItem
    Friend WithEvents tbb_MC_Meth_Meth_2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_MC_Equa_Find As System.Windows.Forms.MenuItem
    Friend WithEvents gb_Anal As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton62 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rb_Anal As System.Windows.Forms.RadioButton
    Friend WithEvents tb_MC_Meths As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_MC_Meth_Meth_1 As System.Windows.Forms.ToolBarButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

#Region "Variable"

    ''' <summary>
    ''' Dim at class level declares Private instance fields. Integers start at 0, Booleans at False,
    ''' and Strings, arrays and object references at Nothing.
    ''' </summary>
    Dim I As Integer
    Dim Str As String
    ''' <summary>
    ''' An array declared without bounds stays Nothing until String.Split, ReDim or an assignment
    ''' supplies one. Reading Words.Length or Words(0) before then throws NullReferenceException.
    ''' </summary>
    Dim Words() As String
    Dim ModelNameCr As String
    Dim WorkDirCr As String
    Dim ModelNameSlct As String
    Dim CurDirCr_Create As String
    Dim CurDirCr_Ready As String

    'The following determine the size of the solution vector, which arises from
    'the unknown parameters, and the number of substitution and capacitors:
    Dim NComp As Integer
    Dim NParm As Integer

    ''' <summary>
    ''' Each reader and writer holds its file open until Close or Dispose is called. A
    ''' StreamWriter's buffered text reaches the disk only on Flush, Close or Dispose, so an
    ''' unclosed writer can leave the file short or locked.
    ''' </summary>
    Dim SR As StreamReader
    Dim SR1 As StreamReader
    Dim SR2 As StreamReader
    Dim SW As StreamWriter
    Dim SW1 As StreamWriter
    Dim SW2 As StreamWriter

    ''' <summary>
    ''' Passing a path that is still Nothing to a StreamReader or StreamWriter constructor throws
    ''' ArgumentNullException. These names must be assigned before any file is opened.
    ''' </summary>
    Dim FileNameE As String
    Dim FileNameI As String
    Dim FileNameP As String
    Dim FileNameM As String

    Dim Mode_C As String 'Varible for text of mode file.

    Dim SRSN As Integer 'for Select Next
    Dim SSN As Integer 'for Select Next
    Dim SBBN As Integer 'for Select Back Back
    Dim STBN As Integer 'for Select Text Before next


    ''' <summary>
    ''' The field starts as Nothing and holds no window until an instance is assigned. Visual Basic
    ''' accepts Cyrillic letters in identifiers, so the name must be typed exactly as declared.
    ''' </summary>
    Dim Форма1 As FormMess

    ''' <summary>
    ''' Starts as False; it becomes True only through an explicit assignment.
    ''' </summary>
    Dim CNCL As Boolean

    ''' <summary>
    ''' Concatenating these strings with &amp; treats Nothing as no text. Calling a member such as
    ''' Length or Split on one that is still Nothing throws NullReferenceException.
    ''' </summary>
    Dim ModeS As String
    Dim JacobS As String 
    Dim JmatrS As String
    Dim DerivS As String

    ''' <summary>
    ''' Neither array has bounds yet. ReDim Preserve keeps existing elements when the upper bound
    ''' grows or shrinks, while a plain ReDim resets Doubles to 0 and Strings to Nothing. For
    ''' example, ReDim Preserve Comp1Val(4) after three values keeps them in indexes 0 to 2 and
    ''' zeroes 3 and 4.
    ''' </summary>
    Dim Comp1Val() As Double
    Dim Comp1Nam() As String

    Dim Parm1Val() As Double
    Dim Parm1Nam() As String

    ''' <summary>
    ''' ReDim on these arrays yields elements that are Nothing, so each TextBox or CheckBox needs
    ''' New before use. A control created at run time appears only after it is added to a
    ''' container's Controls collection.
    ''' </summary>
    Dim tbxCompArrNam() As TextBox
    Dim tbxCompVal() As TextBox
    Dim tbxCompSpcNam() As TextBox
    Dim cbxComp() As CheckBox


    ''' <summary>
    ''' Shared fields belong to the type rather than to an instance. They are reached as
    ''' Form_Start.rtxBox without a form object, and every open Form_Start sees the same references,
    ''' so a later assignment from any instance replaces the earlier one. A control stored here
    ''' stays referenced after its form closes until the field is set to Nothing.
    ''' </summary>
    Public Shared rtxBox As RichTextBox
    Public Shared rtxBoxE As RichTextBox
    Public Shared rtxBoxC As RichTextBox
    Public Shared rtxBoxP As RichTextBox

#End Region

End Class

End Namespace
