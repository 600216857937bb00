Option Strict Off
Option Explicit On
Imports System.IO
Namespace Ready
Partial Public Class Form_Koshi
	Inherits System.Windows.Forms.Form
    #Region " Windows Form Designer generated code "

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' The fields from here to the end of the region belong to the Windows Forms Designer, which
	''' can rewrite them when it saves the form, so hand edits here may not survive. Because each
	''' field is declared WithEvents, assigning a different control to it moves every Handles-clause
	''' handler from the old control to the new one.
	''' </summary>
	Friend WithEvents tb_SS_Unrol As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' A RadioButton with AutoCheck on unchecks the other radio buttons in the same parent
    ''' container when it becomes checked. That one change raises CheckedChanged twice, once on the
    ''' button being unchecked and once on the button being checked. A handler shared by several
    ''' buttons must therefore read Checked on the sender, and cannot assume that the raising button
    ''' is now the selected one.
    ''' </summary>
    Friend WithEvents rbt_Off As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A TabPage that is not selected is hidden. Controls on it report Visible as False even when
    ''' their own Visible property was set to True, because Visible reflects whether the control and
    ''' all its parents are displayed. TabControl raises SelectedIndexChanged whenever the selected
    ''' page changes, including when code sets SelectedIndex or SelectedTab.
    ''' </summary>
    Friend WithEvents TabPage_Diag As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ToolBarButton raises no Click event of its own. A press arrives through the owning
    ''' ToolBar's ButtonClick event, and the Button property of its ToolBarButtonClickEventArgs
    ''' names the pressed button. Handlers therefore tell buttons apart by comparing that property
    ''' with these fields by reference. WithEvents on a ToolBarButton exposes only component events
    ''' such as Disposed.
    ''' </summary>
    Friend WithEvents ToolBarButton91 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton71 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton101 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton103 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton93 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Drawing on a PictureBox through a Graphics from CreateGraphics goes straight to the screen.
    ''' It is erased the next time the control repaints, for example after another window covers it
    ''' or the form is resized. Output that must survive a repaint has to be redrawn in the Paint
    ''' event or drawn into a Bitmap assigned to Image.
    ''' </summary>
    Friend WithEvents pcb_Diag As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A GroupBox is a parent container, so radio buttons placed inside it form their own mutually
    ''' exclusive set. That set is independent of radio buttons in other group boxes or placed
    ''' directly on the page. Moving a button into another container moves it into that container's
    ''' set.
    ''' </summary>
    Friend WithEvents GroupBox_Diag_NumCol As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage_InitAppr As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton100 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton110 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton112 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton114 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton118 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A Panel clips every child to its own bounds. A child placed beyond the edge is not shown
    ''' unless AutoScroll is True, in which case scroll bars appear. A control added to the panel's
    ''' Controls collection, including one added at run time, is disposed together with the panel.
    ''' </summary>
    Friend WithEvents Panel_InitAppr As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton94 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A ContextMenu appears when the right mouse button is released over a control whose
    ''' ContextMenu property refers to it, or when code calls Show with a control and a point. When
    ''' one menu is attached to several controls, its SourceControl property tells which control it
    ''' opened over. Popup fires just before display, which lets items be enabled or disabled to
    ''' match the current state.
    ''' </summary>
    Friend WithEvents ContextMenu_SS_Load_I As System.Windows.Forms.ContextMenu
    Friend WithEvents TabPage_IVP_Comp As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton92 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton104 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton105 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton107 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton113 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton117 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Comp_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Comp_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Comp_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Comp_Exit As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A ToolBar button whose Style is DropDownButton shows the ContextMenu set in its DropDownMenu
    ''' property. Pressing its arrow raises ButtonDropDown instead of ButtonClick. Button icons come
    ''' from the ToolBar's ImageList, and each button's ImageIndex selects its image.
    ''' </summary>
    Friend WithEvents tb_IVP_Init As System.Windows.Forms.ToolBar
    Friend WithEvents TabPage_Meth1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton89 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Parm_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Parm_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton53 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Parm_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton108 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Parm_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_IVP_Parm As System.Windows.Forms.ToolBar
    Friend WithEvents TabPage_IVP_Meth As System.Windows.Forms.TabPage
    Friend WithEvents tb_IVP_Meth As System.Windows.Forms.ToolBar
    Friend WithEvents TabPage_Meth2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton87 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton44 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton55 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Meth_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Meth_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Meth_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Meth_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents gb_NumCol As System.Windows.Forms.GroupBox
    Friend WithEvents tbb_IVP_Calc_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Calc_Run As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonN As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Calc_Cont As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Calc_Left As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Calc_Right As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton62 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Thick As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Thin As System.Windows.Forms.RadioButton
    Friend WithEvents tbb_IVP_Calc_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox_Color_Ph As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Two As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_One As System.Windows.Forms.RadioButton
    Friend WithEvents ToolBarButtonL As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox_Angles As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents RadioButton_No As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents gbNet As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is a String. With Option Strict Off, assigning it to a numeric variable
    ''' converts it implicitly using the current culture, so "1,5" and "1.5" parse differently under
    ''' different regional settings. Text that is not a number, such as "abc", throws
    ''' InvalidCastException at the assignment instead of failing at compile time.
    ''' </summary>
    Friend WithEvents txbScale As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on each keystroke and also on each assignment from code that changes Text.
    ''' A handler that writes a different value back into Text raises the event again from inside
    ''' itself. A value typed after Text was read is seen only when Text is read again.
    ''' </summary>
    Friend WithEvents txbRows As System.Windows.Forms.TextBox
    Friend WithEvents txbCols As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tbb_IVP_Calc_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButtonR As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_PhaPua As System.Windows.Forms.RadioButton
    Friend WithEvents ToolBarButton34 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rbt_Poin As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_3D As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_XjXi As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Xit As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Temp_IVP As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Const_IVP As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolBarButtonV As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton82 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton81 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Calc_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton80 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rbt_Temp_SS As System.Windows.Forms.RadioButton
    Friend WithEvents gb_Stab As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton56 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton79 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txb_IComp As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MenuItem raises Click when it is chosen, but its check mark is not toggled automatically.
    ''' The mark changes only when code sets Checked. RadioCheck changes only the drawing of the
    ''' mark, from a tick to a dot, and does not uncheck sibling items.
    ''' </summary>
    Friend WithEvents mi_Poincare_Point As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton78 As System.Windows.Forms.ToolBarButton
    Friend WithEvents miSaveCoRo As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_PHPY As System.Windows.Forms.RadioButton
    Friend WithEvents ToolBarButton77 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox_PHP As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxN As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_XoI As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton76 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox_NI As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton75 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton60 As System.Windows.Forms.ToolBarButton
    Friend WithEvents RadioButton_Thick_SS As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Thin_SS As System.Windows.Forms.RadioButton
    Friend WithEvents ToolBarButton74 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_IVP_NC As System.Windows.Forms.ContextMenu
    Friend WithEvents mi_IVP_NC_Save As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_SS_NC As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton73 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_SS_NC_Save As System.Windows.Forms.MenuItem
    Friend WithEvents tbb_IVP_Calc_Up As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_PoinHP As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents pcb_NS As System.Windows.Forms.PictureBox
    Friend WithEvents gb_Poin_HP As System.Windows.Forms.GroupBox
    Friend WithEvents mi_NES_Temp As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolBar takes its button icons from the ImageList in its ImageList property, and each
    ''' button's ImageIndex picks the icon. Inserting or removing an image shifts the index of every
    ''' image after it, so buttons then show different icons. All images in one ImageList are drawn
    ''' at the list's single ImageSize.
    ''' </summary>
    Friend WithEvents ImageList_24 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu_IVP_Run As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton32 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_NES_Read As System.Windows.Forms.ContextMenu
    Friend WithEvents Image_Krut As System.Windows.Forms.ImageList
    Friend WithEvents miClear_MinMax As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList_Zad_Ko As System.Windows.Forms.ImageList
    ''' <summary>
    ''' StatusBarPanel objects are displayed only while the owning StatusBar has ShowPanels set to
    ''' True and the panel is in its Panels collection. Otherwise the bar shows its own Text
    ''' property, and the panels' Text values stay invisible even when assigned.
    ''' </summary>
    Friend WithEvents StatusBarPanel7 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents pcb_QM As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu_MinMax As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton51 As System.Windows.Forms.ToolBarButton
    Friend WithEvents pcb_IN As System.Windows.Forms.PictureBox
    Friend WithEvents miUnrl_Save As System.Windows.Forms.MenuItem
    Friend WithEvents miUnrl_View As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton49 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_Unrl_Read As System.Windows.Forms.ContextMenu
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents miMinMax As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton40 As System.Windows.Forms.ToolBarButton
    Friend WithEvents miResl As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton54 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabPage_NES_Main As System.Windows.Forms.TabPage
    ''' <summary>
    ''' One letter of this field's name is a Cyrillic character that looks like a Latin one. VB
    ''' compares identifiers by their exact characters, ignoring only case. A reference typed with
    ''' the Latin look-alike therefore names a different, undeclared identifier and does not
    ''' compile.
    ''' </summary>
    Friend WithEvents mi_IVP_Clуar As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_IVP_Save As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton50 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Removing a page from TabPages takes it off the screen but disposes neither the page nor its
    ''' controls. Adding the same TabPage back restores it with the contents it had. Pages appear in
    ''' the order of the TabPages collection, so code that selects a page by SelectedIndex depends
    ''' on that order.
    ''' </summary>
    Friend WithEvents TabControl_Nonlin As System.Windows.Forms.TabControl
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents tbbStat_Unrl As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton36 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton39 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMiMa_Unrl As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ToolBar.Buttons keeps its buttons in the order shown on screen. A handler that picks a
    ''' button by its position in Buttons, rather than by reference, changes meaning when a button
    ''' is inserted, removed or reordered.
    ''' </summary>
    Friend WithEvents tbUnroll As System.Windows.Forms.ToolBar
    Friend WithEvents PictureBox_Unroll As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBarButton37 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton52 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbExit_Unrl As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton46 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Res As System.Windows.Forms.Panel
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbHelp_Unrl As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabPage_IVP_Unroll As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel10_Parm As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel9_Comp As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TabPage_Stab As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton45 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton97 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Assigning to RichTextBox.Text replaces the whole content and drops all formatting.
    ''' AppendText adds at the end without rebuilding what is already there. SaveFile and LoadFile
    ''' called with only a path use rich text format, and LoadFile rejects a file that is not in
    ''' that format. Plain text needs RichTextBoxStreamType.PlainText.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage_Resl As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton57 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage_Graph As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton88 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents tb_SS_Meth2 As System.Windows.Forms.ToolBar
    Friend WithEvents TabPage_Meth As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbb_SS_Meth2_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbb_SS_Meth2_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton72 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Meth2_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabPage_Main As System.Windows.Forms.TabPage
    Friend WithEvents tbb_SS_Meth2_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenu_SS_Run As System.Windows.Forms.ContextMenu
    Friend WithEvents TabControl_StaResh As System.Windows.Forms.TabControl
    Friend WithEvents mi_SS_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents tbb_SS_Calc_Run As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Calc_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton69 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Calc_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents gb_NumCol_SS As System.Windows.Forms.GroupBox
    Friend WithEvents StatusBarPanel8 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ToolBarButton66 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_Stab As System.Windows.Forms.ContextMenu
    Friend WithEvents mi_Stab_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton95 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton64 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_Unrol As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton63 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_Unrol_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents mi_Viewing_IA As System.Windows.Forms.MenuItem
    Friend WithEvents tbb_SS_Tab_HTML As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Tab_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Tab_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_SS_Tab As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton42 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mi_SS_Tab_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents mi_IVP_Tab_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton41 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton48 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton58 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Resl_I As System.Windows.Forms.Panel
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton281 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBarButton282 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton283 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton35 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton43 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton47 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabControl_ZadKosh As System.Windows.Forms.TabControl
    Friend WithEvents ToolBarButton61 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tb_SS_Met1 As System.Windows.Forms.ToolBar
    Friend WithEvents TabPage_Nonlin As System.Windows.Forms.TabPage
    Friend WithEvents Panel1_Comp As System.Windows.Forms.Panel
    Friend WithEvents Panel_Comp As System.Windows.Forms.Panel
    Friend WithEvents TabPage_Station As System.Windows.Forms.TabPage
    Friend WithEvents Panel1_Parm As System.Windows.Forms.Panel
    Friend WithEvents Panel_Parm As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Meth As System.Windows.Forms.Panel
    Friend WithEvents TabPage_Initial As System.Windows.Forms.TabPage
    Friend WithEvents Panel_Meth As System.Windows.Forms.Panel
    Friend WithEvents TabPage_IVP_Main As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_IVP_Parm As System.Windows.Forms.TabPage
    Friend WithEvents TabControl_Working As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_IVP_Graph As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_IVP_Resl As System.Windows.Forms.TabPage
    Friend WithEvents Panel1_Met1 As System.Windows.Forms.Panel
    Friend WithEvents StatusBarPanel6 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PictureBox_Stab As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Met1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Method2 As System.Windows.Forms.Panel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Panel_Method2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenu_IVP_Tab As System.Windows.Forms.ContextMenu
    Friend WithEvents tbb_IVP_Tab_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tbb_IVP_Tab_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Tab_Tabl As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Tab_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_Stab_Vspm As System.Windows.Forms.PictureBox
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel_Compon As System.Windows.Forms.Panel
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tb_IVP_Main As System.Windows.Forms.ToolBar
    Friend WithEvents tb_IVP_Calc As System.Windows.Forms.ToolBar
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents tb_SS_Main As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_SS_Main_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Main_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Main_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_IVP_Main_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents rbt_On As System.Windows.Forms.RadioButton
    Friend WithEvents tb_NES_Main As System.Windows.Forms.ToolBar
    Friend WithEvents tb_SS_Resl As System.Windows.Forms.ToolBar
    Friend WithEvents tbb_NES_Main_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents PictureBox_Graph_S As System.Windows.Forms.PictureBox
    Friend WithEvents tbb_NES_Main_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_NES_InAp As System.Windows.Forms.ToolBar
    Friend WithEvents tb_IVP_Tabl As System.Windows.Forms.ToolBar
    Friend WithEvents tb_SS_Calc As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' TrackBar.Value must lie between Minimum and Maximum, and assigning a value outside that
    ''' range throws ArgumentOutOfRangeException. Scroll fires only when the user moves the slider
    ''' with the mouse or keyboard. ValueChanged also fires when code sets Value.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents tb_SS_Stab As System.Windows.Forms.ToolBar
    Friend WithEvents Panel_Method21 As System.Windows.Forms.Panel
    Friend WithEvents tbb_SS_Meth1_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Meth1_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Meth1_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Meth1_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Calc_Read_N As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Phys As System.Windows.Forms.Panel
    Friend WithEvents tbb_SS_Calc_Read_I As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Stab_Draw As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Stab_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Stab_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Unrol_Read_N As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents tbb_SS_Unrol_Run As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Unrol_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_SS_Unrol_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_NES_InAp_Read As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_NES_InAp_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbb_NES_InAp_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents PictureBox_Graph As System.Windows.Forms.PictureBox
    Friend WithEvents tbb_NES_InAp_Exit As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_IVP_Tabl As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox_ZK_Results As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel_SS_Tabl As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox_SR_Results As System.Windows.Forms.RichTextBox
    Friend WithEvents tbb_IVP_Calc_Down As System.Windows.Forms.ToolBarButton
#End Region

    ''' <summary>
    ''' VB identifiers are case-insensitive. A local declared inside a method with the same letters
    ''' in either case hides this field for that whole method. An Integer field used directly as a
    ''' For counter keeps the value one step past the end bound: For ... = 1 To 5 leaves 6 in it,
    ''' visible to every other method.
    ''' </summary>
    Private I As Integer
    Private J As Integer
    ''' <summary>
    ''' String has the default property Chars, so inside this class an expression such as Str(3)
    ''' resolves to this field. It returns the field's character at index 3 instead of calling the
    ''' Visual Basic Str conversion function, which stays reachable as Microsoft.VisualBasic.Str.
    ''' While the field is Nothing, that same expression throws NullReferenceException.
    ''' </summary>
    Private Str As String
    ''' <summary>
    ''' The array stays Nothing until something is assigned to it. String.Split returns a new array
    ''' sized to the number of pieces, so UBound(Words) is one less than the piece count. Splitting
    ''' "a b c" on a space gives three elements, indices 0 to 2, and reading Words(3) throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Words() As String
    ''' <summary>
    ''' A reader or writer stored here keeps its file open until Close or Dispose is called on it.
    ''' Text written through SW or SW1 stays in the writer's buffer until Flush or Close, so reading
    ''' the same file back before that can return fewer lines than were written.
    ''' </summary>
    Private SR As StreamReader
    ''' <summary>
    ''' A StreamReader or StreamWriter built from a path alone uses UTF-8, and the writer emits no
    ''' byte order mark. A file in another code page reads back wrongly unless an Encoding is
    ''' passed. Opening a writer on a file that a reader still holds open throws IOException,
    ''' because the reader only shares read access.
    ''' </summary>
    Private SR1 As StreamReader
    Private SW As StreamWriter
    Private SW1 As StreamWriter

    ''' <summary>
    ''' A String field is Nothing until assigned, and Path.Combine throws ArgumentNullException when
    ''' either argument is Nothing. When its second argument is already an absolute path,
    ''' Path.Combine returns that path and ignores the first argument.
    ''' </summary>
    Private CurDirRe_Create As String
    Private CurDirRe_Ready As String
    Private ModelNameRe As String

    ''' <summary>
    ''' A For loop evaluates its end bound once on entry. For k = 1 To NParm runs no iterations when
    ''' NParm is zero or negative, and changing NParm inside the loop does not change the number of
    ''' iterations.
    ''' </summary>
    Private NParm As Integer

    Private Ig As Integer
    Private Jg As Integer
    Private Kg As Integer

    ''' <summary>
    ''' A Declare statement inside a class is implicitly Shared, and it uses the Winapi calling
    ''' convention. The DLL is loaded on the first call, not when the form is created. If the file
    ''' is missing or was built for the other bitness, the call fails at that moment with
    ''' DllNotFoundException or BadImageFormatException. Ansi affects only String arguments, and
    ''' none are passed here. Every argument is ByRef, so the routine receives one address per
    ''' argument: 8-byte Doubles and 4-byte Integers. Passing the first element of an array hands
    ''' over the address of the whole contiguous block, but no length goes with it. The routine
    ''' returns nothing, so all results come back through these buffers.
    ''' </summary>
    Public Declare Ansi Sub Solve Lib "Solve.DLL" (ByRef F_Y As Double, ByRef F_Param As Double, ByRef I_Param As Integer, ByRef I_Y As Integer, ByRef p As Double)

    ''' <summary>
    ''' These arrays are Nothing until ReDim. Passing an element of an unallocated array to Solve
    ''' throws NullReferenceException before the native call is made. ReDim takes an inclusive upper
    ''' bound: ReDim F_Y(5) makes six elements, 0 through 5. A native routine that reads n values
    ''' therefore needs ReDim to n - 1 or more.
    ''' </summary>
    Private F_Y() As Double
    Private Am As Double
    Private Bm As Double

    ''' <summary>
    ''' These arrays hold references only. ReDim without Preserve drops the references, but any
    ''' TextBox already added to a parent's Controls collection stays on screen. Taking one away
    ''' requires Controls.Remove and Dispose on each control. A control created at run time and
    ''' added to a container is disposed when that container is disposed.
    ''' </summary>
    Private tbxCompArrNam() As TextBox
    Private tbxCompVal() As TextBox
    Private tbxCompSpcNam() As TextBox

    Private tbxParmArrNam() As TextBox
    Private tbxParmVal() As TextBox
    Private tbxParmSpcNam() As TextBox

    Private tbxMeth0Num() As TextBox
    Private tbxMeth0Dsc() As TextBox
    Private tbxMeth0Val() As TextBox

    ''' <summary>
    ''' The same ownership rules as for tbxCompArrNam apply. ReDim Preserve keeps the existing
    ''' references, but the new slots it adds hold Nothing until a TextBox is created for them. A
    ''' loop over the full bound that reads Text from such a slot throws NullReferenceException.
    ''' </summary>
    Private tbxIcg_IVP() As TextBox
    Private tbxIcg_SS() As TextBox

    Private tbxMeth1Num() As TextBox
    Private tbxMeth1Dsc() As TextBox
    Private tbxMeth1Val() As TextBox

    Private tbxMeth2Num() As TextBox
    Private tbxMeth2Dsc() As TextBox
    Private tbxMeth2Val() As TextBox

    ''' <summary>
    ''' Arrays in VB.NET are always zero-based. A declaration or ReDim with upper bound n gives
    ''' indices 0 through n, and no setting makes them start at 1.
    ''' </summary>
    Private Xo() As Double
    Private H As Double
    ''' <summary>
    ''' Option Strict is Off, so a Double assigned to one of these Integer fields converts silently.
    ''' The conversion rounds to the nearest even integer: 2.5 becomes 2 and 3.5 becomes 4. A value
    ''' outside the Integer range throws OverflowException instead of clipping.
    ''' </summary>
    Private T1G As Integer
    Private T2G As Integer
    ''' <summary>
    ''' Storing a Double into an element of these Integer arrays converts it by the same rounding as
    ''' T1G. Graphics drawing methods accept either Integer or Single coordinates. With Integer
    ''' coordinates each point lands on a whole pixel.
    ''' </summary>
    Private Y1G() As Integer
    Private Y2G() As Integer
    ''' <summary>
    ''' Color is a structure, and before assignment this field holds Color.Empty, whose alpha
    ''' component is 0. A Pen or Brush built from that value draws nothing visible. The field holds
    ''' only the colour, so a Pen made from it is a separate object with its own Dispose.
    ''' </summary>
    Private Pens_Blue As Color

    Private DiagName As String
    ''' <summary>
    ''' Double arithmetic never throws on division by zero. If Tmax - Tmin is zero, dividing by it
    ''' returns Infinity or NaN: 5 / (2.0 - 2.0) is positive Infinity and 0 / 0.0 is NaN. Converting
    ''' either result into an Integer field then throws OverflowException.
    ''' </summary>
    Private Tmin As Double
    Private Tmax As Double
    Private Tmax0 As Double
    Private LTmax As Integer
    ''' <summary>
    ''' Rectangle is a structure. Reading rectBoundsI into a local and changing the local leaves the
    ''' field unchanged. The field only changes when the new value is assigned back to it.
    ''' </summary>
    Private rectBoundsI As Rectangle
    ''' <summary>
    ''' A Graphics kept in a field is tied to the surface it was created for. It holds a device
    ''' handle until Dispose is called, and it must not be used after that surface is disposed. The
    ''' same applies to objGraph_S, objGraph_Stab, objGraph_NS, objGraph_IN, objGraph_QM, objGraph_D
    ''' and objGraph_U.
    ''' </summary>
    Private objGraph_I As Graphics

    Private Zag10 As String
    Private Zag11 As String

    ''' <summary>
    ''' ReDim Preserve can change only the last dimension of a two-dimensional array. If XYZ_I was
    ''' sized (2, n), it can be grown to (2, m) while keeping its data. Changing the first bound
    ''' requires copying into a new array.
    ''' </summary>
    Private XYZ_I(,) As Double
    Private Xfn() As Double
    Private Yfn() As Double
    Private Zfn() As Double
    Private Rfn() As Double
    Private Sfn() As Double
    ''' <summary>
    ''' UBound counts dimensions from 1 and GetUpperBound counts them from 0, so UBound(XYZ_P, 1)
    ''' and XYZ_P.GetUpperBound(0) both give the bound of the first dimension. After ReDim XYZ_P(2,
    ''' 9), UBound(XYZ_P, 2) is 9 and XYZ_P.Length is 30.
    ''' </summary>
    Private XYZ_P(,) As Double
    Private ro As Double

    ''' <summary>
    ''' The value equals π/2 to 13 decimal places. It is about 3.4E-15 larger than Math.PI / 2, so
    ''' Math.Cos(PId2) returns roughly -3.4E-15 rather than 0, and an exact comparison with zero
    ''' fails. A Const without a modifier in a class is Private and implicitly Shared.
    ''' </summary>
    Const PId2 As Double = 1.5707963267949
    Private Fi As Double
    Private Te As Double

    Private sf As Double
    Private cf As Double
    Private st As Double
    Private ct As Double
    Private Ax As Double
    Private Bx As Double
    Private Cy As Double
    Private Dy As Double
    Private Sc As Integer
    Private ss As Double
    Private cs As Double

    Private Xprd As Integer
    Private Yprd As Integer
    Private LL As Double
    Private MM As Double

    ''' <summary>
    ''' A Pen holds a GDI+ handle until Dispose is called. When a new Pen is stored here, the
    ''' previous one keeps its handle until it is disposed or finalized. Pens from the shared Pens
    ''' class belong to the framework and must not be disposed, and changing their properties throws
    ''' ArgumentException. Pen.Width is a Single, so an Integer width converts without loss.
    ''' </summary>
    Private pen_ll As Pen
    Private W_pen_ll As Integer
    Private NALPHA As Integer
    Private QMIN As Double
    Private QMAX As Double
    Private QSOLV As Double

    Private HHN1() As Double
    Private YYN1() As Double
    Private U1N1() As Double
    Private U2N1() As Double
    ''' <summary>
    ''' CStr and Double.ToString format with the current culture, writing 0.5 as "0,5" under some
    ''' regional settings. Parsing such text under another culture reads a different number or
    ''' fails. The "R" format gives text that parses back to exactly the same Double.
    ''' </summary>
    Private QminS As String
    Private QmaxS As String

    Private Num_HH As Integer
    Private Num_YY As Integer
    Private Num_U1 As Integer
    Private Num_U2 As Integer
    ''' <summary>
    ''' The parameter names in the RiSolve Declare are only names. A call passes whatever
    ''' expressions appear at the call site, not these fields automatically. When an array element
    ''' is passed ByRef, the array is pinned only for the duration of the call, so the address the
    ''' routine receives is valid only until it returns. A later ReDim allocates a new block at a
    ''' different address.
    ''' </summary>
    Private HH_Risolv() As Double
    Private YY_Risolv() As Double
    Private U1_Risolv() As Double
    Private U2_Risolv() As Double

    ''' <summary>
    ''' The same rules as Solve apply: the DLL loads on the first call and each argument passes a
    ''' single address with no length. Every array argument must be allocated and large enough for
    ''' whatever the routine reads or writes through it.
    ''' </summary>
    Public Declare Ansi Sub RiSolve Lib "RiSolve.DLL" (ByRef F_Y As Double, ByRef p As Double, ByRef F_Risolv As Double, ByRef I_Risolv As Integer, ByRef HH_Risolv As Double, ByRef YY_Risolv As Double, ByRef U1_Risolv As Double, ByRef U2_Risolv As Double, ByRef LIST As Integer, ByRef YYstep As Double)

    ''' <summary>
    ''' LIST is passed ByRef to RiSolve, so any value the routine writes into it replaces this field
    ''' when the call returns.
    ''' </summary>
    Private LIST As Integer
    Private YYstep() As Double
    Private objGraph_S As Graphics

    Private AmR As Double
    Private BmR As Double
    Private CmR As Double
    Private DmR As Double

    Private Num_Resch As Integer
    ''' <summary>
    ''' .NET stores a rectangular array row by row, with the last index changing fastest. For an
    ''' array sized (1, 2) the memory order is (0,0), (0,1), (0,2), (1,0), (1,1), (1,2). That is the
    ''' order a native routine sees when element (0,0) is passed ByRef. ReDim XIJ(3, 4) gives 4 × 5
    ''' = 20 elements.
    ''' </summary>
    Private XIJ(,) As Double
    Private SRSN As Integer
    Private SSN As Integer
    Private SBBN As Integer
    Private STBN As Integer
    ''' <summary>
    ''' Boolean fields start as False and numeric fields start at zero, until some method assigns
    ''' them.
    ''' </summary>
    Private CNCL As Boolean
    Private blCauchy As Boolean
    Private JacobS As String
    Private objGraph_Stab As Graphics
    Private NStat As Integer
    Private IComp As Integer
    Private NSolt As Integer
    Private AlphS() As Double
    Private CompS() As Double
    Private StatS() As String
    ''' <summary>
    ''' A form shown with Show is disposed when it closes. Calling Show again on the same instance
    ''' then throws ObjectDisposedException, so the field needs a new instance. A form shown with
    ''' ShowDialog is only hidden when it closes and can be shown again.
    ''' </summary>
    Private fMess As Form_Mess
    ''' <summary>
    ''' A form shown with Show and no owner stays open after this form closes. Show(Me), or setting
    ''' Owner, makes it an owned form that stays in front of this form, minimizes with it and closes
    ''' when it closes.
    ''' </summary>
    Private fCont As Form_Cont
    Private objGraph_NS As Graphics
    Private objGraph_IN As Graphics
    Private objGraph_QM As Graphics
    ''' <summary>
    ''' Long is 64-bit here, twice the width of Integer. With Option Strict Off, copying a Long
    ''' above 2,147,483,647 into an Integer compiles without complaint and throws OverflowException
    ''' at run time.
    ''' </summary>
    Private INQ_Delay As Long

    Private Comp(,) As Double
    Private CompG() As Double
    Private tbxIcgCol() As TextBox
    Private tbxParNam() As TextBox
    Private tbxParVal() As TextBox
    Private objGraph_D As Graphics
    Private T1G_D As Integer
    Private T2G_D As Integer
    Private Y1G_D() As Integer
    Private Y2G_D() As Integer
    Private NDEX As Integer
    Private Comp1Val() As Double
    Private Comp1Nam() As String
    Private Parm1Val() As Double
    Private Parm1Nam() As String
    Private NC1 As Long
    Private dNstep As Integer

    Private CompSS() As Double
    Private ParmSS() As Double

    Private fView As Form_View

    Private tbxCompArrNam1() As TextBox
    Private tbxCompVal1() As TextBox
    Private tbxCompSpcNam1() As TextBox
    Private tbxParmArrNam1() As TextBox
    Private tbxParmVal1() As TextBox
    Private tbxParmSpcNam1() As TextBox
    Private objGraph_U As Graphics
    Private XUmin() As Double
    Private XUmax() As Double
    Private NSOLV As Integer
    Private tbxPuan_Num() As TextBox
    Private tbxPuan_N() As TextBox
    Private tbxPuan_Xo() As TextBox
    Private N_Xo_Yes As Boolean

    Private Xpoi() As Double
    Private PntPp() As Double


    ''' <summary>
    ''' Unicode letters are legal in VB identifiers, so these Cyrillic names are ordinary fields.
    ''' References must use the same Cyrillic characters, because a look-alike Latin letter names a
    ''' different identifier. Case is ignored for Cyrillic letters too, so a differently cased
    ''' spelling still matches.
    ''' </summary>
    Private Колон As Integer
    Private Строк As Integer
    Private Шкала As Integer
    Private WidthLeft As Integer
    Private HeightGen As Integer
    Private K As Integer
		
	End Class
End Namespace
