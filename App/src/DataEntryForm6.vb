' Declares the component fields of a DevExpress XtraForm. They cover text, lookup, search-lookup,
' date and check editors with their labels, plus buttons, group boxes, two tab controls with their
' pages, two grids with their views, two context menus, progress bars and an open-file dialog. It
' also declares a private list of text editors and a private container. Every field except
' _components and _textEditList is declared Friend WithEvents, so any code in the assembly can
' read it, replace it or handle its events. No field has an initializer, so each stays Nothing
' until code assigns it. Touching a member of an unassigned field throws NullReferenceException.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Windows Forms designer rewrites the control declarations in this partial class. Add,
    ''' rename or remove controls through the designer, and update the other parts in the same
    ''' change. The class is NotInheritable, so no derived form can extend it. _components stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses in the other parts can bind to
    ''' it. Assigning a new instance to one of these fields detaches those handlers from the old
    ''' instance and attaches them to the new one. Renaming a field breaks every Handles clause that
    ''' names it.
    ''' </summary>
    Friend WithEvents groupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A LabelControl is not a stop in the Tab sequence, and its Text is not bound to any editor.
    ''' Changing a label's text therefore changes nothing that an editor reports.
    ''' </summary>
    Friend WithEvents labelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Text gives the content as a String. EditValue is an Object that keeps whatever type was last
    ''' assigned and can be Nothing. Code that compares or converts the value should read one of the
    ''' two consistently, and handle Nothing when it reads EditValue.
    ''' </summary>
    Friend WithEvents textEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Click is raised by a mouse click, by Enter or Space while the button has focus, and by
    ''' PerformClick. While Enabled is False the user cannot raise it, so disabling the button
    ''' blocks a second start of the same work.
    ''' </summary>
    Friend WithEvents simpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' OpenFileDialog is a component rather than a control. ShowDialog blocks until the dialog
    ''' closes and returns DialogResult.OK only when a file was chosen, so FileName is meaningful
    ''' only after that result.
    ''' </summary>
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Disabling a GroupControl disables every control inside it. While the group stays disabled,
    ''' each child's Enabled reads False even if it was set True; enabling the group again restores
    ''' them.
    ''' </summary>
    Friend WithEvents groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents simpleButton2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Properties.MaxLength limits how many characters the user can type, and 0 means no limit.
    ''' </summary>
    Friend WithEvents textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Properties.ReadOnly blocks edits but keeps the editor focusable and its text selectable and
    ''' copyable. Enabled False instead greys the editor out and takes it out of the Tab sequence.
    ''' Code can still assign a value in either case.
    ''' </summary>
    Friend WithEvents textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl6 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' When AllowHtmlString is True, the label's text is read as markup, so a value containing
    ''' angle brackets is interpreted rather than shown as typed. When it is False, the text appears
    ''' verbatim.
    ''' </summary>
    Friend WithEvents labelControl7 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' When the date editor is cleared, EditValue is Nothing and the DateTime property reports
    ''' DateTime.MinValue. A real date must be told apart from an empty field before it is used.
    ''' </summary>
    Friend WithEvents dateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit7 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A lookup editor with no selection can return Nothing or DBNull.Value from EditValue. Code
    ''' that converts the value checks for both first.
    ''' </summary>
    Friend WithEvents lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A lookup matches EditValue against its key column by value and type. If the key column holds
    ''' Integer 5, assigning the String "5" finds no row. EditValue has to be given in the column's
    ''' own type.
    ''' </summary>
    Friend WithEvents lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl10 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' If the button's DialogResult is anything but None and the form was opened with ShowDialog, a
    ''' click closes the form and ShowDialog returns that value. A form opened with Show is not
    ''' closed this way.
    ''' </summary>
    Friend WithEvents simpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit11 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' CheckedChanged fires when Checked is assigned from code, not only when the user clicks.
    ''' Setting initial states during loading therefore runs the same handlers as a user's click.
    ''' </summary>
    Friend WithEvents checkEdit1 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Like every control here, the progress bars may be updated only from the thread that created
    ''' the form. An update from a worker thread has to go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents progressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl13 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' EditValueChanged fires as the value changes, which can be on every keystroke. A handler that
    ''' does heavy work runs once per keystroke unless Properties.EditValueChangedFiringMode is set
    ''' to Buffered.
    ''' </summary>
    Friend WithEvents textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit17 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' While EditValue is Nothing or DBNull.Value, the editor shows Properties.NullText in place of
    ''' a row's display text.
    ''' </summary>
    Friend WithEvents lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl18 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A Click handler runs on the UI thread. Until it returns, the form does not repaint or
    ''' respond to input, so progress bar and label changes made inside it do not appear step by
    ''' step.
    ''' </summary>
    Friend WithEvents simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents simpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents groupControl3 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' When Properties.AllowGrayed is True, CheckState can be Indeterminate as well as Checked and
    ''' Unchecked. Code that decides on this box should then test CheckState rather than treat it as
    ''' a plain yes or no.
    ''' </summary>
    Friend WithEvents checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl20 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A password character only changes how the text is drawn. Text and EditValue still return
    ''' exactly what was typed.
    ''' </summary>
    Friend WithEvents textEdit19 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Controls on a tab page exist even while that page is not selected. Their values can
    ''' therefore be read or set from code no matter which tab is showing.
    ''' </summary>
    Friend WithEvents tabControl1 As DevExpress.XtraTab.XtraTabControl
    ''' <summary>
    ''' Setting PageVisible to False hides a page's header but leaves the page in TabPages. Its
    ''' controls can still be read and assigned while it is hidden.
    ''' </summary>
    Friend WithEvents tabPage1 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' When a grid has no rows, its view's focused row handle is GridControl.InvalidRowHandle. Code
    ''' that reads the focused row checks for that handle before using it.
    ''' </summary>
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Row handles are view positions, not data source indexes. After sorting by a column, row
    ''' handle 0 can be data source row 5, so GetDataSourceRowIndex converts a handle before it is
    ''' used as an index into the source.
    ''' </summary>
    Friend WithEvents gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabPage2 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Wrapping a batch of data or column changes in gridView2.BeginUpdate and EndUpdate holds
    ''' repainting until EndUpdate runs. Every BeginUpdate needs its matching EndUpdate, or the view
    ''' stops refreshing.
    ''' </summary>
    Friend WithEvents gridControl2 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' With a DataTable as the source, a null cell comes back from GetRowCellValue as DBNull.Value.
    ''' CStr or CInt on that value throws InvalidCastException, so IsDBNull has to be tested first.
    ''' </summary>
    Friend WithEvents gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Separators count as entries in a ContextMenuStrip's Items collection. Code that picks a menu
    ''' item by position has to count them as well.
    ''' </summary>
    Friend WithEvents contextMenu1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Setting Visible to False takes an item out of the menu's layout but not out of Items, so the
    ''' index positions of the other items do not shift. A disabled item raises no Click.
    ''' </summary>
    Friend WithEvents menuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem5 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Opening is raised before the menu appears, and setting e.Cancel to True in it stops the menu
    ''' from showing. SourceControl names the control the menu was opened on, so one menu can serve
    ''' several controls.
    ''' </summary>
    Friend WithEvents contextMenu2 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' With CheckOnClick set to True, Checked is toggled before Click is raised. A Click handler
    ''' therefore already sees the new state.
    ''' </summary>
    Friend WithEvents menuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl22 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit lists its rows in a GridView popup and filters them by the text typed in
    ''' that popup's find box. The selected row's ValueMember field becomes EditValue, so the
    ''' Nothing and type rules of the plain lookups apply here too.
    ''' </summary>
    Friend WithEvents searchLookUpEdit1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Selecting a page from code, through SelectedTabPage or SelectedTabPageIndex, raises
    ''' SelectedPageChanging and SelectedPageChanged just as a click does. Their handlers must
    ''' expect to run during setup as well.
    ''' </summary>
    Friend WithEvents tabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents checkEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents labelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents menuItem9 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The order of items in a menu comes from the order in which they are added to its Items
    ''' collection. The order of these declarations does not set it.
    ''' </summary>
    Friend WithEvents separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents simpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents textEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents menuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textEdit35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents groupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents groupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit40 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents checkEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents labelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit42 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents groupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl55 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Position is shown against Properties.Minimum and Properties.Maximum, which are 0 and 100 by
    ''' default, so a count is scaled first. For example, 3 of 8 items gives 3 * 100 \ 8 = 37. A
    ''' total of 0 makes the \ operator throw DivideByZeroException and needs its own branch.
    ''' </summary>
    Friend WithEvents progressBar2 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents progressBar3 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents textEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents checkEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents textEdit48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit49 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents checkEdit8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents textEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textEdit53 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl64 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The label and editor pairs on a page are linked only by where they sit. Tab order follows
    ''' the controls' TabIndex values, not the order in which they are declared.
    ''' </summary>
    Friend WithEvents tabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents textEdit54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit55 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit57 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit58 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit59 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit60 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit61 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit63 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit64 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit65 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl76 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit66 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit67 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit68 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit69 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit70 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit71 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit73 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents textEdit74 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit75 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents menuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents checkEdit10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEdit11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents textEdit76 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl87 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The entries are references to the form's own editors, so a change made through the list acts
    ''' on the controls themselves. A control taken off the form can still be reached through the
    ''' list until it is also removed here.
    ''' </summary>
    Private _textEditList As List(Of DevExpress.XtraEditors.TextEdit)

    ' Controls the code uses that no piece declares.
    Friend WithEvents ValueColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeColumnEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' searchLookUpEdit1, SearchLookUp and ColumnSearchControl are separate fields of the same
    ''' type. Assigning one leaves the other two unchanged.
    ''' </summary>
    Friend WithEvents SearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents EighthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SeventhLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SixthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrefixCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrefixText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FifthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' If this text is read as a comma-separated list, note that String.Split keeps empty entries.
    ''' "1,,3".Split(","c) yields three items with an empty middle one, and Integer.Parse throws on
    ''' that entry. Passing StringSplitOptions.RemoveEmptyEntries leaves just the two numbers.
    ''' </summary>
    Friend WithEvents ColumnIndexesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NinthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TwentiethTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NineteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeventeenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EighthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeventhTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TwelfthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Reading this box once before a long loop, rather than on every pass, keeps the loop's
    ''' decision fixed even if the box is toggled while the loop runs.
    ''' </summary>
    Friend WithEvents ContinueOnErrorCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NinthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TenthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MaterialTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomsTaxTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ObservationsTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Decimal.Parse reads text in the current culture. Where the decimal separator is a comma and
    ''' the group separator a period, "1.5" parses as 15 rather than 1.5. Price fields therefore
    ''' need one fixed culture for parsing.
    ''' </summary>
    Friend WithEvents ReferencePriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PackagingPriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DeliveryPriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnpackingPriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OfficeRentTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstChpTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstQuantityTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondQuantityTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' If this value is used as a month, New DateTime(year, month, 1) accepts only 1 to 12, and 0
    ''' or 13 throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents MonthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AirTransportCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AdminCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ContractNumberTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BeneficiaryTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AgencyCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShippingCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShippingTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoticesTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NpvTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NrvTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HubTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WeightRateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnpackingCodeTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HandlingUnitTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnpackingTransportTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CarnetPriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GuaranteePriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StationPriceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StorageTransportTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomsTransportTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DomesticTransportTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CalibrationTransportTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InspectionTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RentTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CarrierTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OverweightFeeTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StorageFeeTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Arithmetic in Double drifts: 0.1 + 0.2 gives 0.30000000000000004, while Decimal gives 0.3
    ''' exactly. Rates multiplied into prices keep exact cents only in Decimal.
    ''' </summary>
    Friend WithEvents ExchangeRateTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Math.Round uses banker's rounding by default. Math.Round(2.345D, 2) gives 2.34 and
    ''' Math.Round(2.5D) gives 2. MidpointRounding.AwayFromZero gives 2.35 and 3 instead.
    ''' </summary>
    Friend WithEvents VatTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' When this text is joined with a file name, Path.Combine(folder, name) returns name alone if
    ''' name is rooted, dropping the folder. Directory.Exists returns False for an empty or
    ''' malformed path rather than throwing.
    ''' </summary>
    Friend WithEvents FolderPathEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The numbers in these names are padded to two digits, so sorting the names as text matches
    ''' numeric order. OrderEdit09 sorts before OrderEdit10, whereas an unpadded OrderEdit9 would
    ''' sort after it.
    ''' </summary>
    Friend WithEvents OrderEdit04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LinkedTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' OrderEdit01 to OrderEdit03 are declared after OrderEdit32. Code that visits these 32 editors
    ''' in numeric order has to list them explicitly and cannot rely on declaration order.
    ''' </summary>
    Friend WithEvents OrderEdit01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit02 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderEdit03 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' tabPage1 through tabPage9 and these four named page fields are all separate fields. Nothing
    ''' here ties the number in a name to a page's position in TabPages.
    ''' </summary>
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ThirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FourthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FifthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SeventhLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' If this text is passed to Encoding.GetEncoding as a number, values outside 0 to 65535 throw
    ''' ArgumentOutOfRangeException and unsupported ones throw NotSupportedException. On .NET Core
    ''' and later, code pages such as 1252 need CodePagesEncodingProvider registered first.
    ''' </summary>
    Friend WithEvents CodePageEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnSearchControl As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' A byte count has to be scaled in Long before narrowing to Integer. CInt(3000000000L * 100 \
    ''' 6000000000L) gives 50, whereas CInt on either byte count alone throws OverflowException.
    ''' </summary>
    Friend WithEvents DownloadProgressBar As DevExpress.XtraEditors.ProgressBarControl
    ''' <summary>
    ''' Calling Refresh after setting Text repaints the label at once. Without it, the new text
    ''' appears only when the UI thread next processes paint messages.
    ''' </summary>
    Friend WithEvents DownloadStatusLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' If the button is assigned to the form's CancelButton property, pressing Esc performs its
    ''' click. When the form is modal, that click also closes the form, whatever the button's own
    ''' DialogResult is.
    ''' </summary>
    Friend WithEvents CancelActionButton As DevExpress.XtraEditors.SimpleButton
End Class
