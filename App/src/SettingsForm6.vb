' Declares the controls of a DevExpress settings form as Friend WithEvents fields: a tab control
' and its pages, group controls, check, colour, spin, text, memo, combo, look-up, search look-up,
' picture and toggle editors, buttons, labels, grid controls with grid views, and a bar manager
' with bars, bar buttons and dock controls. The declarations only reserve typed slots. Each field
' is Nothing until a control is assigned to it. Placing a control on a page or group, or showing a
' view in a grid, comes only from Parent, Controls and MainView assignments. Two private fields
' follow the controls: a Boolean flag that starts False and a repository text editor that grid
' columns can use as their in-place editor. The class derives from XtraForm, so it follows the
' DevExpress look and feel, and it is NotInheritable, so no other form can extend it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SettingsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Richiesto da Progettazione Windows Form

    'DEV: E' richiesta dalla Progettazione Windows Form
    Friend WithEvents _tabControl1 As DevExpress.XtraTab.XtraTabControl
    ''' <summary>
    ''' These fields are WithEvents, so a Handles clause can name them. Renaming one, or dropping
    ''' WithEvents, breaks every Handles clause that uses that name. Assigning a different control
    ''' to such a field moves its handlers to the new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Disabling a GroupControl also disables every control inside it, so a group switched off at
    ''' run time greys out all of its editors together.
    ''' </summary>
    Friend WithEvents _groupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Checked is a plain Boolean. A third, indeterminate state is reachable only through
    ''' CheckState, and only when AllowGrayed is on, so code that reads Checked alone never sees it.
    ''' </summary>
    Friend WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a user click does. Code that loads
    ''' stored values into these boxes therefore runs the same handlers, unless a handler checks a
    ''' guard before acting.
    ''' </summary>
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit4 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Color is a System.Drawing.Color structure and can never be Nothing. An unset colour has to
    ''' be tested against Color.Empty.
    ''' </summary>
    Friend WithEvents _colorEdit1 As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' This is a standard Windows Forms Label, not a DevExpress LabelControl, so it does not follow
    ''' the DevExpress skin. Its colours and font stay as set on the control itself.
    ''' </summary>
    Friend WithEvents _label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Color equality with = compares the colour's name and kind as well as its channels. Color.Red
    ''' and Color.FromArgb(255, 0, 0) therefore compare unequal, while their ToArgb() values are
    ''' both -65536. Compare ToArgb() results when only the visible colour matters.
    ''' </summary>
    Friend WithEvents _colorEdit2 As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' A Windows Forms Label has UseMnemonic on by default. An ampersand in Text is hidden and
    ''' underlines the next character, so "A&amp;B" shows as AB with B underlined, and only
    ''' "&amp;&amp;" shows a single ampersand.
    ''' </summary>
    Friend WithEvents _label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' While a group is hidden, reading Visible on any control inside it returns False, even though
    ''' each child keeps its own Visible setting of True. Code that tests an editor's Visible to
    ''' decide whether to save its value gets False for every editor in a hidden group.
    ''' </summary>
    Friend WithEvents _groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _colorEdit3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _groupControl3 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' The BarManager owns the bars and bar items below. A bar item shows up only on a bar or menu
    ''' of the same manager, so moving an item to another manager removes it from these bars.
    ''' </summary>
    Friend WithEvents _barManager1 As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' A Bar sits at one form edge, chosen by its DockStyle, and is drawn inside the BarDockControl
    ''' for that edge. The user can drag it to another edge or float it unless the bar's options
    ''' forbid that, so code should not assume a bar stays where it was placed.
    ''' </summary>
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _bar3 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' A BarButtonItem reaches the screen only through links, and one item can have links on
    ''' several bars or menus. Its ItemClick event fires for a click on any of those links, so one
    ''' handler serves every place the item appears.
    ''' </summary>
    Friend WithEvents _barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Disabling or hiding the item itself changes all of its links at once. A link can be hidden
    ''' on its own without affecting the item's other links.
    ''' </summary>
    Friend WithEvents _barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarManager docks its bars through BarDockControl instances, one for each form edge.
    ''' Removing one leaves bars with nowhere to dock on that side.
    ''' </summary>
    Friend WithEvents _barDock1 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Each dock control covers one edge, chosen by its Dock property, not by the order or number
    ''' in its field name. Checking which edge a field represents means reading its Dock value.
    ''' </summary>
    Friend WithEvents _barDock2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDock3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDock4 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A LabelControl renders tags such as &lt;b&gt; in its Text only when AllowHtmlString is on.
    ''' With that option set, literal angle brackets in the text are treated as markup rather than
    ''' shown.
    ''' </summary>
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit6 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Unless TextEditStyle is set to DisableTextEditor, a ComboBoxEdit accepts typed text, so
    ''' EditValue can hold a string that is not in Items.
    ''' </summary>
    Friend WithEvents _comboBox1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _groupControl4 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' EditValue is an Object and can be Nothing, while Text returns a String. Properties.MaxLength
    ''' of 0 means the length is unlimited. EditValueChanged fires on every keystroke, so a handler
    ''' that saves on that event runs once per character typed.
    ''' </summary>
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Click fires for a mouse click, for Space or Enter while the button has focus, and for
    ''' PerformClick. If the button's DialogResult is anything but None and the form is shown
    ''' modally, the form closes with that result after the Click handlers finish.
    ''' </summary>
    Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A control on a tab page that has never been shown has no window handle yet. Work that needs
    ''' a handle on these pages only takes effect once the page has been selected at least once.
    ''' </summary>
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl5 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Storing a colour as ToArgb() does not survive a round trip for an unset value. Color.Empty
    ''' gives 0, and Color.FromArgb(0) is transparent black, whose IsEmpty is False, so "no colour"
    ''' comes back as a real colour.
    ''' </summary>
    Friend WithEvents _colorEdit4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _groupControl6 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Like the other Windows Forms labels here, this one ignores the DevExpress skin, so a skin
    ''' change leaves its colours unchanged while neighbouring LabelControls follow the skin.
    ''' </summary>
    Friend WithEvents _label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' SpinEdit.Value is a Decimal. CInt on it rounds halves to the even number, so 2.5 gives 2 and
    ''' 3.5 gives 4. Any conversion to an integer setting inherits this.
    ''' </summary>
    Friend WithEvents _spinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The editor keeps leading and trailing spaces exactly as typed. " x" and "x" are therefore
    ''' different values unless the code reading EditValue or Text trims them.
    ''' </summary>
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' When Properties.MinValue and Properties.MaxValue are both 0, the spin editor imposes no
    ''' range. Once either one is non-zero, values outside the range from MinValue to MaxValue are
    ''' not accepted. Setting only MaxValue to 10 therefore also sets a floor of 0.
    ''' </summary>
    Friend WithEvents _spinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl7 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' With Properties.IsFloatValue off, the editor accepts whole numbers only, but Value is still
    ''' typed Decimal. Properties.Increment sets the step used by the spin buttons and the arrow
    ''' keys.
    ''' </summary>
    Friend WithEvents _spinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' EditValue is typed as Object and can be Nothing, or DBNull when bound to data, while no row
    ''' is chosen. Test for both before converting it to a key type.
    ''' </summary>
    Friend WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' EditValue holds the ValueMember field of the chosen row, while Text shows its DisplayMember
    ''' field. Code that reads Text gets the caption, not the key. Properties.NullText is what the
    ''' box shows while EditValue is empty.
    ''' </summary>
    Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl7 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Properties.GetDataSourceRowByKeyValue finds the data-source row for a key and returns
    ''' Nothing when no row has that key. Test for Nothing before reading fields from the result.
    ''' </summary>
    Friend WithEvents _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _checkEdit10 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This item appears on a bar only after a link to it is added to that bar's ItemLinks. Without
    ''' a link it exists in the manager's Items but shows nowhere.
    ''' </summary>
    Friend WithEvents _barButtonItem3 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Setting PageVisible to False hides the tab, but the page stays in TabPages and keeps its
    ''' index. Index-based selection still counts hidden pages.
    ''' </summary>
    Friend WithEvents _tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Text joins lines with a carriage return and line feed. Two lines holding "a" and "b" give a
    ''' four-character Text. Properties.Lines returns the same content split into an array of lines.
    ''' </summary>
    Friend WithEvents _memoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _checkEdit11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _tabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl12 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its drop-down rows through the GridView held in Properties.View.
    ''' Columns, filters and formatting for the popup belong on that view, not on the editor.
    ''' </summary>
    Friend WithEvents _searchLookUpEdit1 As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' A view belongs to one owner. The popup view of a search look-up should not also be assigned
    ''' as the MainView of a GridControl, and columns added here affect only the popup.
    ''' </summary>
    Friend WithEvents _gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _checkEdit15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl13 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl14 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit23 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Image returns Nothing while the editor is empty. When the editor is data-bound, EditValue
    ''' can hold a byte array instead of an Image, so casting EditValue straight to Image can fail.
    ''' </summary>
    Friend WithEvents _pictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage7 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A GridControl shows whatever view is set as its MainView. Declaring a GridView next to a
    ''' GridControl here does not link them; only MainView, or the grid's ViewCollection and level
    ''' tree, does.
    ''' </summary>
    Friend WithEvents _gridControl1 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Row handles are not data-source indexes. After sorting or grouping, handle 0 can point to
    ''' any record, and GetDataSourceRowIndex maps a handle back to its record. FocusedRowHandle is
    ''' GridControl.InvalidRowHandle, -2147483648, when no row is focused. Group rows have negative
    ''' handles starting at -1.
    ''' </summary>
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl15 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton12 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' SelectedIndex is -1 whenever the text does not match an entry in Items, including text the
    ''' user typed. Items holds Objects, so SelectedItem and EditValue may not be strings.
    ''' </summary>
    Friend WithEvents _comboBox2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _labelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _tabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit22 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit24 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _label15 As System.Windows.Forms.Label
    Friend WithEvents _label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Converting Value with CInt throws OverflowException above Int32.MaxValue. For example,
    ''' 2147483648 fails, so a setting kept as Integer needs a MaxValue of at most 2147483647.
    ''' </summary>
    Friend WithEvents _spinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _groupControl18 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label17 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label18 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl19 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _spinEdit12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label20 As System.Windows.Forms.Label
    Friend WithEvents _tabPage10 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl20 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl21 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit40 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl56 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Properties.WordWrap only changes how long lines are displayed. The stored Text contains no
    ''' added line breaks, so the same value can look different at another editor width.
    ''' </summary>
    Friend WithEvents _memoEdit2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _groupControl22 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit42 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit25 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit26 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit27 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit28 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl23 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Assigning DataSource reloads every row and moves the focus. If the main view has no columns
    ''' yet, the grid creates one column for each field of the source when the data is bound.
    ''' </summary>
    Friend WithEvents _gridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit13 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label21 As System.Windows.Forms.Label
    Friend WithEvents _textEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit14 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _groupControl25 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit15 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit16 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit14 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit29 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit15 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupControl26 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label23 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit17 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _tabPage11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl27 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit30 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A cell being edited holds its new value in the in-place editor until the edit is committed.
    ''' Calling the view's CloseEditor and then UpdateCurrentRow before reading the DataSource is
    ''' what puts the last typed value into the data.
    ''' </summary>
    Friend WithEvents _gridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl28 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit31 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl29 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit32 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl30 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit33 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl6 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit16 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit49 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl76 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl31 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControl7 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _checkEdit34 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl32 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit18 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _groupControl33 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit53 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl78 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Properties.AcceptsReturn lets Enter add a new line here. While it is on, Enter does not
    ''' trigger the form's AcceptButton when this memo has focus.
    ''' </summary>
    Friend WithEvents _memoEdit3 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _textEdit54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit55 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tabPage12 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _checkEdit35 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl34 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridControl8 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl35 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit57 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl36 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl88 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit58 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl89 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl37 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit36 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit59 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl90 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit60 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl38 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControl9 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Editing options sit on the view, not on the grid control. Making a column read-only, or
    ''' turning off row adding, is set through this view's columns and Options properties.
    ''' </summary>
    Friend WithEvents _gridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Several GridView fields may belong to one GridControl, as main view and detail views. The
    ''' order of the declarations says nothing about which view a grid uses.
    ''' </summary>
    Friend WithEvents _gridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridView12 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _simpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl39 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl94 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The state of a ToggleSwitch is read through IsOn, a Boolean, rather than through Checked.
    ''' </summary>
    Friend WithEvents _toggleSwitch1 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents _simpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit37 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Because EditValue can be Nothing, code that reads it should fall back to Text, or test for
    ''' Nothing, before calling string methods on it.
    ''' </summary>
    Friend WithEvents _textEdit61 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl95 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl40 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl97 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit63 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl98 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit64 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl99 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit65 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl100 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit66 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl101 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit67 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl102 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit68 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl103 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit69 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl104 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit70 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl41 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl105 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit71 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit38 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit39 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit40 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit41 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit42 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit43 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl106 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A page's controls keep their values while another page is selected. Switching tabs neither
    ''' clears nor reloads the editors on a page.
    ''' </summary>
    Friend WithEvents _tabPage13 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _labelControl107 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl42 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit44 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl10 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView13 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridView14 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl43 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit45 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl11 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView15 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl44 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit46 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl12 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView16 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl45 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit47 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridControl13 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView17 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _checkEdit48 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit49 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl108 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl109 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit73 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit74 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl110 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl46 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpEdit17 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl111 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit18 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl112 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit50 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit51 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit52 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' From here on the fields carry descriptive names. Their declared types are what count, so
    ''' each field's behaviour follows its DevExpress class whatever its prefix or name suggests.
    ''' </summary>
    Friend WithEvents chkGalyaKesuyLakuach As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGalyaTsegBiklaVeDelivery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGalyaBriut As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGalyaTafrit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The ColorEdit rules above apply here as well: the value is a Color structure, and
    ''' comparisons between stored and chosen colours should use ToArgb().
    ''' </summary>
    Friend WithEvents clpColorPakingSlip As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents clpColorPakingSlipHazmana As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents clpColrTableHeaderHashbanit As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' Despite its prefix, this is a plain TextEdit. It has no Items list or SelectedIndex, and its
    ''' value is free text in EditValue.
    ''' </summary>
    Friend WithEvents cmbLetterhead_meduyakBwb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkWithGrid As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDividerBarPakingSlip As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_FileName_Letter_BarkodMeduyak As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_FileName_Letter_MeduyakElement As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_FileName_Letter_ElementAdvancedHashbonit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clr_HeaderBgO As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents clr_HeaderBg As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents clr_HeaderBgDark As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' As a SpinEdit, this field's Value is a Decimal, so code that stores a coordinate as an
    ''' Integer goes through the rounding and overflow rules noted above.
    ''' </summary>
    Friend WithEvents cnt_Codekala_X As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cnt_Codekala_Y As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txt_PrinterName_nosaf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Nm_AphyonKartoletMashloach_B As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Nm_AphyonKartoletMashloach_W As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkKatalogit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Although the prefix reads like a button, each of these four is a LookUpEdit. A choice is
    ''' reported through EditValue and EditValueChanged, and what the field holds is the key of a
    ''' data-source row.
    ''' </summary>
    Friend WithEvents btnLetterheadPath_MeduyakBwb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnLetterHead_kartotaktMlay As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnLetterHead_kartissPeilutMnhliTlm As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnLetterHead_hornatTshlomim As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkLetterHead_OnlyKubeteret_DefaultValue As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_FileName_Letter_HorAvodot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_FileName_Letter_HorAvodotKniya As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_FileName_Letter_HashbonitMas_EtcMasofetPeraty As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A file count kept as an Integer needs Properties.IsFloatValue off and MinValue at 0 or more.
    ''' Otherwise the editor can yield fractions or negative numbers.
    ''' </summary>
    Friend WithEvents nm_num_Files_GalyaTompsonAitur As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Names starting with Get here belong to fields, not functions. Reading one returns the
    ''' control itself and runs no code.
    ''' </summary>
    Friend WithEvents GetTextEdit52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_FileName_Lables_ProductNamePerty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chk_TomsonLbl_tochenMutam As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_Lables_MutamPriceEnglishCat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkNoAssaf As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_Price_Hashbshb1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkAddPriceListToProductTemp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_TardesFilename1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_TardesFilename2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit152 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit172 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit112 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_TochnitSachar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit132 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit122 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_PekudatHzmnaZarat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_FileoutBarcodPointer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_TradeShlomPrcnt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmb_ElvaMessages As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txt_MessDefault_MtzbhvzmnHaklta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_MessDefault_NewProduct As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_MailDefault_DepartmentOrder As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_MailDefault_LekohotClientAddedByAdmin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_chptrMessage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk_UpdatePriceVvhikumEsctKabala As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheck9 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Each of these is a SpinEdit, so Value is a Decimal and the range is open whenever MinValue
    ''' and MaxValue are both 0.
    ''' </summary>
    Friend WithEvents GetSpin1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetTextEdit92 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSpin4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetTextEdit123 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit102 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Mail_Subj_paymentOrders As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Mail_Subj_forMovil As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chk_MessageBoxWhenChangePrice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_bodyPointed1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_bodyPointed2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_SickumSyum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_garafHuniaTar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit142 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSpin5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPrinterBehtmonaSdirot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cnt_AnfeytAcountBank As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' These hold numbers as text. "012" stays three characters in Text, while CInt("012") gives
    ''' 12, so converting drops leading zeros that the typed value kept.
    ''' </summary>
    Friend WithEvents txt_Safe_CheckNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Safe_chsn_bank_num As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Safe_chsn_snif_num As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Safe_chsn_play_num As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chk_viewMesAhrontChaim As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNtfcLeads As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPaymentStatus As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This is a DevExpress TextEdit, not a Windows Forms TextBox. Text and EditValue both carry
    ''' its value, and EditValue can be Nothing.
    ''' </summary>
    Friend WithEvents AliasTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AutoSaveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FolderGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtraOptionsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FolderEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The three grid controls declared here display only through the views set as their MainView.
    ''' The separately declared FolderGridView fields do not attach to them by name.
    ''' </summary>
    Friend WithEvents FolderGrid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents FolderGrid2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents FolderGrid3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents FolderGridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FolderGridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FolderTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetGrid1 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The last of these three is a DevExpress GroupControl, not a Windows Forms GroupBox, so the
    ''' GroupControl rules above apply to it.
    ''' </summary>
    Friend WithEvents GetGroup1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetGroupBox3 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A TextEdit shows its characters unless Properties.PasswordChar or
    ''' Properties.UseSystemPasswordChar is set. In either case Text still returns the characters
    ''' exactly as typed.
    ''' </summary>
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondFolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectedFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServiceAddressEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The selection is read from EditValue or SelectedItem. Choosing an entry changes nothing else
    ''' on the form unless a handler acts on the change.
    ''' </summary>
    Friend WithEvents SkinComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StatusCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TemplateMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents UserFolderEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Checked reads only True or False, so the indeterminate state noted at the first check box is
    ''' invisible to code that tests Checked.
    ''' </summary>
    Friend WithEvents WindowsAuthCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' As with every GroupControl here, disabling or hiding this group applies to every editor
    ''' inside it.
    ''' </summary>
    Friend WithEvents grcJsNoPesanZzzClosed As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' As the final TextEdit, this field follows the same rules: EditValue can be Nothing, spaces
    ''' are kept as typed, and EditValueChanged fires on each keystroke.
    ''' </summary>
    Friend WithEvents txtWeb As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' A Boolean field starts as False, so any test of it before it is first set treats the form as
    ''' not yet initialized.
    ''' </summary>
    Private _isInitialized As Boolean

    'DEV: Definizioni LOOKUP Repository
    ''' <summary>
    ''' Mask and formatting settings on a repository text edit apply to every column bound to it,
    ''' not just to the one being edited.
    ''' </summary>
    Private _repositoryTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class
