' Declares the controls and working fields of a DevExpress data-entry form that cannot be
' subclassed. A BarManager owns two bars, their button, static and sub-menu items, and four dock
' controls. A tab control holds pages of text, lookup, date, memo, check, picture and spin
' editors, with their labels, buttons and grids. Each control field is Friend WithEvents, so
' handlers can attach through Handles clauses and follow whatever instance is assigned. The
' private fields below the controls hold shared editing state: Boolean flags, the current DataRow
' and DataTable, column lists, command and filter strings, and an amount range. Reference fields
' stay Nothing until instances are assigned, so code that touches a control must run after that
' assignment.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When this holds a System.ComponentModel.Container, disposing it disposes every component
    ''' added to it. Non-visual parts registered there therefore need no Dispose call of their own.
    ''' It stays Nothing until a container is created and assigned.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The BarManager owns the bars and bar items declared here. An item appears in a bar only
    ''' through a link that the bar holds, so one item can show in several bars or sub-menus. Its
    ''' ItemClick handler then runs for a click on any of those links.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' A Bar is a toolbar or menu strip that the manager docks to one of the four dock controls or
    ''' lets float. Its item links decide which buttons it shows and in what order.
    ''' </summary>
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' Clicking a BarButtonItem raises ItemClick, whose arguments expose e.Item. One handler listed
    ''' for several buttons can therefore tell which one was pressed by comparing e.Item with these
    ''' fields.
    ''' </summary>
    Friend WithEvents _barButton1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _barButton5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton6 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A repository item is not a control. It holds editor settings that in-place editors, such as
    ''' a BarEditItem or a grid column's ColumnEdit, share. Changing a property here changes every
    ''' editor that uses this repository item.
    ''' </summary>
    Friend WithEvents _repositoryCheck1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' The four dock controls are the top, bottom, left and right areas where the BarManager places
    ''' its bars. A bar cannot dock on an edge that has no dock control.
    ''' </summary>
    Friend WithEvents _barDock1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDock2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDock3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDock4 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A BarStaticItem shows a caption in a bar without acting as a command. Updating its Caption
    ''' changes the text of every link to it at once.
    ''' </summary>
    Friend WithEvents _barStatic1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _repositoryCheck2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _barStatic2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStatic3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStatic4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barButton7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton9 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A TextEdit stores its value in EditValue, which is typed Object and can be Nothing or DBNull
    ''' when bound to data. Text is its string form, so code that needs a number must convert and
    ''' check EditValue rather than trust Text.
    ''' </summary>
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit's EditValue holds the ValueMember field of the chosen data-source row, while
    ''' the DisplayMember field is what the user sees. If EditValue matches no row in the data
    ''' source, the editor shows its null text instead of a stale caption.
    ''' </summary>
    Friend WithEvents _lookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SimpleButton raises Click, and raises it again when Enter or Space is pressed while the
    ''' button has focus. A handler therefore cannot assume a mouse was used.
    ''' </summary>
    Friend WithEvents _button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUp3 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A DateEdit keeps its date in EditValue, which is Nothing when the field is cleared. Its
    ''' DateTime property then reports DateTime.MinValue, so an empty date and a real date are told
    ''' apart only by checking EditValue.
    ''' </summary>
    Friend WithEvents _dateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _barButton10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUp5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button9 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file, and FileName then holds
    ''' the full path. On Cancel, FileName keeps its earlier value, so callers must test the result
    ''' before reading it.
    ''' </summary>
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Each XtraTabPage parents its own editors. Controls on a page that has not been shown still
    ''' exist and keep their values, so reading them does not depend on which tab is selected.
    ''' </summary>
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _group1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _button10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button12 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A GridControl shows data through its MainView. Here that is a GridView, and columns, sorting
    ''' and selection live on the view rather than on the grid control.
    ''' </summary>
    Friend WithEvents _grid1 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridView addresses rows by row handle, not by data-source index. After sorting or
    ''' filtering, handle 0 can be any source row, so GetDataRow(handle) is the way to reach the
    ''' underlying DataRow.
    ''' </summary>
    Friend WithEvents _gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _group2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _button13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _grid2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _button16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButton14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _label24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage4 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A MemoEdit is a multi-line text editor. Its text can contain line breaks, which any
    ''' single-line field or file format fed from it has to tolerate.
    ''' </summary>
    Friend WithEvents _memo1 As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' A BarSubItem opens a drop-down list of links to other items. Each item in that list raises
    ''' its own ItemClick; the sub-item itself only opens the list.
    ''' </summary>
    Friend WithEvents _barSub1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButton15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton17 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A ContextMenuStrip shows only for a control whose ContextMenuStrip property is set to it.
    ''' Its menu items raise Click like any other ToolStripMenuItem.
    ''' </summary>
    Friend WithEvents _contextMenu As ContextMenuStrip
    Friend WithEvents _toolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents _button17 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' SetError on the DXErrorProvider puts an icon and tooltip beside a control, and setting the
    ''' error text to empty removes it. HasErrors reports whether any control still carries an
    ''' error, which lets one check gate a save.
    ''' </summary>
    Friend WithEvents _errorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents _barButton18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barSub2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButton19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lookUp9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lookUp10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barSub3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButton22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barSub4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _label28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _tabPage5 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A PictureEdit's EditValue can hold an Image or an array of image bytes. Code that stores the
    ''' picture in a data column must convert to whichever form that column expects.
    ''' </summary>
    Friend WithEvents _picture2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _button20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button22 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A CheckEdit reports Checked as a Boolean, while EditValue carries the bound value. EditValue
    ''' can differ from True or False when ValueChecked and ValueUnchecked are set, so bound code
    ''' should read the value that matches its source.
    ''' </summary>
    Friend WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit21 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A SearchLookUpEdit shows its dropdown list through a GridView. The popup's columns and
    ''' search behaviour are set on that view, not on the editor itself.
    ''' </summary>
    ''' <summary>
    ''' A check item flips its Checked state on each click. Code that reacts to that state should
    ''' read Checked, not count clicks.
    ''' </summary>
    Friend WithEvents _group4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _button33 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUp21 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label71 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A GroupControl draws a caption and border around its child controls. Setting Enabled to
    ''' False on it disables every child at once.
    ''' </summary>
    Friend WithEvents _group5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _label73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _group6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label76 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _button34 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _picture4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _picture5 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _label79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp22 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _barButton39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _label83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _button43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _textEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _memo2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _lookUp25 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp26 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label88 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button46 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label89 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit53 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label90 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit3 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit4 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit55 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label94 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label95 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit57 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit58 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label97 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit59 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label98 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _group7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _lookUp27 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label99 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp28 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label100 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label101 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _memo3 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _checkEdit18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _barSub9 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButton43 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _checkEdit21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _picture6 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _button47 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit60 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label102 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton46 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _label103 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit61 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookUp29 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button48 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label104 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp30 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label105 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp31 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _button50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label106 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit5 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label107 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit6 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label108 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button51 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button52 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button53 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButton47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _checkEdit22 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _label109 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp32 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label110 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit24 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit63 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label111 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button54 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button55 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label112 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit64 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barButton48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _label113 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label114 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit65 As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Boolean fields start False, so the form begins out of editing, saving, dirty and new-record
    ''' mode until code sets them.
    ''' </summary>
    Private _isEditing As Boolean
    ''' <summary>
    ''' RecordData, MasterData and DetailData share the ProcessingState.ColumnLists type, so one
    ''' routine written for that type can serve the record, master and detail sets.
    ''' </summary>
    Private RecordData As ProcessingState.ColumnLists

    ''' <summary>
    ''' String fields start as Nothing, not as text. Calling members such as Length or Trim on one
    ''' before it is assigned throws NullReferenceException.
    ''' </summary>
    Private _outputPath As String
    Private SourceName As String
    Private _description As String

    ''' <summary>
    ''' An Integer field starts at 0, so a page number read before assignment is 0 rather than a
    ''' real page.
    ''' </summary>
    Private _pageNumber As Integer
    Private _isNewRecord As Boolean
    ''' <summary>
    ''' This is a plain reference to another form. It does not set the WinForms Owner property, so
    ''' it has no effect on z-order, minimising or closing.
    ''' </summary>
    Private _ownerForm As System.Windows.Forms.Form
    Private MainGrid As DevExpress.XtraGrid.GridControl
    Private _gridName As String
    Private _statusLabel As ToolStripLabel
    Private _isDirty As Boolean
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _isSaving As Boolean
    ''' <summary>
    ''' A DataRow belongs to exactly one DataTable. Reading fields of a row whose RowState is
    ''' Deleted throws, so check RowState before reading values from a row that may have been
    ''' removed.
    ''' </summary>
    Private _currentRow As System.Data.DataRow
    ''' <summary>
    ''' Rows added to a DataTable stay RowState Added, and edited rows stay Modified, until
    ''' AcceptChanges runs. Calling it too early hides those rows from a later update that looks for
    ''' changes.
    ''' </summary>
    Private _currentTable As System.Data.DataTable
    Private MasterData As ProcessingState.ColumnLists
    Private ListCommand As String
    Private _listFilter As String
    Private ListParameters As String
    Private _reportFooter As String
    ''' <summary>
    ''' A List(Of String) field is Nothing until created with New, so calling Add before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private MasterRowLabels As List(Of String)
    Private DetailData As ProcessingState.ColumnLists
    Private DetailCommand As String
    Private DetailSql As String
    Private DetailParameters As String
    Private _draftStatus As String
    Private SavedNameText As String
    Private SavedCodeText As String
    Private SavedNoteText As String
    ''' <summary>
    ''' A repository item assigned to a grid column's ColumnEdit gives every cell in that column the
    ''' same search-lookup settings. One change here therefore reaches all those cells.
    ''' </summary>
    Private _searchItemRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Decimal keeps base-ten values exact: 0.1D + 0.2D equals 0.3D, which Double does not. Both
    ''' bounds start at 0 until code assigns them.
    ''' </summary>
    Private _minimumAmount As Decimal
    Private _maximumAmount As Decimal
    Private _searchEditor As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' These flags also start False, so searching and closing are off until code sets them.
    ''' </summary>
    Private _isSearching As Boolean
    Private _isClosing As Boolean

    ' Controls the code uses that no piece declares.
    Friend WithEvents SearchLookUpField As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' WithEvents fields behave as properties. Assigning a new instance detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one, while assigning Nothing
    ''' leaves no handler attached.
    ''' </summary>
    Friend WithEvents TitleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RecordEditorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FilePathBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BankNama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JenisVendor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeepMarginCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PreviewPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents FirstStatusIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SecondStatusIcon As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Setting the same nonzero GroupIndex on several BarCheckItems makes them act like radio
    ''' buttons, so checking one unchecks the others. CheckedChanged fires for each item whose state
    ''' changes.
    ''' </summary>
    Friend WithEvents ToggleCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem164 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ReferenceBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A SearchLookUpEdit filters its popup rows as the user types in the search box. EditValue
    ''' still holds the ValueMember of the chosen row, just as in a plain LookUpEdit.
    ''' </summary>
    Friend WithEvents ExportSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SixthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SeventhLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PictureEdit17 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ItemSelectorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TaxClassLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LengthClassLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EntryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents WeightClassLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RecordGridLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PageLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ParentLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShowCountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateField2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LookUpBox11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DateField1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LookUpBox6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ChoiceEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FolderSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ExtraLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ExtraLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ExtraLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ExtraLookUp4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionLookUp4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VendorNoRek As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BankNoRek1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A SpinEdit's Value is a Decimal limited by Properties.MinValue and MaxValue. When both
    ''' limits are 0, no range is enforced, so a bounded field needs at least one limit set.
    ''' </summary>
    Friend WithEvents spinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MainCopyEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainCopyEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleCopyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookupDialogEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SpelledTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PublishCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A LabelControl only displays text and does not take input focus, so it never raises Enter or
    ''' Leave through keyboard navigation.
    ''' </summary>
    Friend WithEvents LabelBox As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AlternateAmountBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionalField1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionalField2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NinthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NinthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TenthButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A BarButtonItem takes clicks only through a link in a bar, sub-menu or popup. Until it is
    ''' linked somewhere, it never raises ItemClick.
    ''' </summary>
    Friend WithEvents AddBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FlagCheck8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents InfoText8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FlagCheck10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookUpBox9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InfoText12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceListLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AccountBalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RetailBalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FlagCheck14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookUpBox12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox14 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ValueEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpBox1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InfoText4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FlagCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ValueEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FlagCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ValueEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FlagCheck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlagCheck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookUpBox2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpBox3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FlagCheck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookUpBox4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InfoText5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoText7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit8 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The Checked value of a CheckEdit is read at the moment code asks for it. A handler for
    ''' CheckedChanged sees the new state, not the one before the click.
    ''' </summary>
    Friend WithEvents SyncCheckEdit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' As with the other DateEdit fields, test EditValue for Nothing before relying on the DateTime
    ''' property.
    ''' </summary>
    Friend WithEvents TransactionDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OptionCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck5 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A LookUpEdit shows only values found in its data source. Setting EditValue before that
    ''' source is assigned leaves the editor blank until a matching row exists.
    ''' </summary>
    Friend WithEvents DurasiPembayaran As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EighthLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
