<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class SettingsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms

    ''' <summary>
    ''' WithEvents turns each field into a property. Handles clauses bound to it move to whatever
    ''' instance is assigned, so replacing a control at run time drops the old instance's handlers
    ''' and attaches them to the new one. Renaming a field breaks every Handles clause that names
    ''' it. Friend scope lets any code in the same assembly reach the controls. Like all Windows
    ''' Forms controls, they may only be read or changed on the thread that created them, so other
    ''' threads must go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The tab control owns the option pages. Only one page is shown at a time, but controls on
    ''' hidden pages still exist and keep their values, so reading a field from another page does
    ''' not depend on which page is selected.
    ''' </summary>
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The BarManager places its bars into the BarDockControls declared below. A bar has nowhere to
    ''' dock on an edge that has no dock control, and each BarButtonItem appears only where a link
    ''' to it has been added to a bar or sub-menu.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These four dock controls line the top, bottom, left and right edges of the form. The manager
    ''' puts bars into them and shrinks the client area by their size, so the form's own controls
    ''' lay out inside what remains.
    ''' </summary>
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A GroupControl is a container. Its Enabled and Visible settings apply to every child inside
    ''' it, so disabling a group disables all the fields it holds.
    ''' </summary>
    Friend WithEvents _groupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A GridControl shows data through its view. The rows come from DataSource, and the view only
    ''' presents them.
    ''' </summary>
    Friend WithEvents _gridControl1 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' GridView row handles are not list indexes: group rows have negative handles, and the order
    ''' follows the current sort and filter. Before indexing the bound list, map a handle with
    ''' GetDataSourceRowIndex. With no rows, FocusedRowHandle does not point at a data row.
    ''' </summary>
    Friend WithEvents _gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' SpinEdit.Value is Decimal. Converting it with CInt rounds halves to the even neighbour, so
    ''' 2.5 becomes 2 and 3.5 becomes 4. When Properties.MinValue and MaxValue are both 0, the
    ''' editor applies no range at all.
    ''' </summary>
    Friend WithEvents _spinEdit1 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' A plain Windows Forms Label does not follow the DevExpress skin. Changing the look-and-feel
    ''' restyles the LabelControls on this form but leaves these labels unchanged.
    ''' </summary>
    Friend WithEvents _label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckEdit.Checked is Boolean. If the editor allows a grayed state, the third state reads as
    ''' not checked through Checked, so code that must tell the two apart has to read CheckState or
    ''' EditValue instead.
    ''' </summary>
    Friend WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _gridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _spinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextEdit.Text is an empty string when the box is empty, but EditValue can be Nothing. Code
    ''' that reads EditValue must check for Nothing before converting it.
    ''' </summary>
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage4 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' EditValue holds the value-member key of the chosen row, not the text shown; Text gives the
    ''' display member. With no row chosen, EditValue can be Nothing or DBNull.Value, and a direct
    ''' CStr or CInt throws on DBNull.
    ''' </summary>
    Friend WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl7 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit lists its rows through a grid view with a search box, and typing filters
    ''' that list. EditValue still holds the value-member key, so the rules for LookUpEdit keys and
    ''' empty values apply here too.
    ''' </summary>
    Friend WithEvents _searchLookUpEdit1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _tabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _spinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Same rule as _checkEdit1: if a grayed state is allowed, Checked cannot tell it apart from
    ''' unchecked.
    ''' </summary>
    Friend WithEvents _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' ColorEdit works with System.Drawing.Color. For storage as a number, ToArgb gives an Integer:
    ''' opaque red is &amp;HFFFF0000, which is -65536, and Color.FromArgb(-65536) restores it. A
    ''' restored colour does not compare equal to the named Color.Red, because Color equality also
    ''' compares the name, so compare ToArgb results instead.
    ''' </summary>
    Friend WithEvents _label34 As System.Windows.Forms.Label
    Friend WithEvents _textEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label36 As System.Windows.Forms.Label
    Friend WithEvents _label37 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label39 As System.Windows.Forms.Label
    Friend WithEvents _textEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl18 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpEdit13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label41 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit14 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label42 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit15 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label43 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit16 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label44 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit17 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit44 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A BarSubItem opens a drop-down of its own item links. Items reached only through it are
    ''' hidden until the drop-down is opened.
    ''' </summary>
    Friend WithEvents _label62 As System.Windows.Forms.Label
    Friend WithEvents _label63 As System.Windows.Forms.Label
    Friend WithEvents _label64 As System.Windows.Forms.Label
    Friend WithEvents _labelControl85 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Every SpinEdit in this run returns Decimal from Value. An integer setting needs an explicit
    ''' conversion, and CInt rounds 0.5 to the even neighbour, so 0.5 becomes 0 and 1.5 becomes 2.
    ''' </summary>
    Friend WithEvents _textEdit106 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl36 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _colorEdit37 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label87 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit38 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label88 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit39 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label89 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit53 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label90 As System.Windows.Forms.Label
    Friend WithEvents _textEdit110 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl110 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit111 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl111 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit40 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _label91 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton52 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit112 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton53 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl37 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _colorEdit40 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label92 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit41 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label93 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit42 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label94 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit41 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit54 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label95 As System.Windows.Forms.Label
    Friend WithEvents _textEdit113 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl112 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit114 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit115 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit116 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit117 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit118 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl38 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' By default a ComboBoxEdit lets the user type text that is not in its Items list, so its
    ''' value may be any string, including one that matches no item.
    ''' </summary>
    Friend WithEvents _comboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _simpleButton54 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit119 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl119 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl39 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _spinEdit55 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit122 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Same Color rules as _colorEdit1: persist ToArgb and compare by ToArgb, because a colour
    ''' rebuilt from a number is not equal to the named colour with the same ARGB value.
    ''' </summary>
    ''' <summary>
    ''' Same free-text behaviour as _comboBoxEdit1: the value may not be one of the listed items
    ''' unless text editing is turned off.
    ''' </summary>
    ''' <summary>
    ''' Same rules as the other LookUpEdits: EditValue is the key, not the text, and an empty choice
    ''' can be Nothing or DBNull.Value.
    ''' </summary>
    Friend WithEvents _labelControl140 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl143 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl48 As DevExpress.XtraEditors.GroupControl

    ''' <summary>
    ''' Holds a lookup key waiting to be applied. Class-level Dim makes this a Private field. A
    ''' String field starts as Nothing, not as an empty string, so code reading it must handle
    ''' Nothing before calling String members such as Length or Trim. String.IsNullOrEmpty covers
    ''' both cases in one test.
    ''' </summary>
    Dim _pendingLookupKey As String
    ''' <summary>
    ''' Shared editor settings, the same as _lookUpRepository: one instance can back many in-place
    ''' editors, and a property change reaches all of them. No WithEvents, so AddHandler is the only
    ''' way to attach its events.
    ''' </summary>
    Dim _textRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' This is a separate field from _pendingLookupKey. Assigning one never changes the other, so
    ''' any code that treats them as a key/value pair has to set and clear both together, or a later
    ''' read can pair a new key with an old value. Like the key, it is Nothing until first assigned.
    ''' </summary>
    Dim _pendingLookupValue As String
    ''' <summary>
    ''' Starts as Nothing. A comparison with "=" in Visual Basic treats Nothing and "" as equal, but
    ''' String.Equals and Is do not. Changing the comparison style changes whether "no search yet"
    ''' matches "empty search".
    ''' </summary>
    Dim _lastSearchText As String

End Class
