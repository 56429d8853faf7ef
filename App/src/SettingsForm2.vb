' Declares the settings form's controls as Friend WithEvents fields: tab pages holding group
' panels of text, spin, check, colour, combo and lookup editors, two grids, and a BarManager with
' bars, items and edge dock controls. The handlers in SettingsForm2.TextNormalizers.vb reach these
' controls by field name. They write browse results back into path fields and hand eight of the
' controls to a StyleEditorForm. Partial declarations merge into one class, so NotInheritable here
' applies to the whole form, and the Inherits clause in every part must name the same XtraForm
' base.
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
    ''' <summary>
    ''' A LabelControl only paints its Text, and nothing in the code ties it to the editor declared
    ''' beside it, so hiding, moving or re-captioning one leaves the other as it was. With
    ''' AllowHtmlString turned on, text such as "&lt;b&gt;" in a caption is read as markup rather
    ''' than shown, which matters for captions filled from translated strings.
    ''' </summary>
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' While this editor or any other child control has focus, key presses go to that control
    ''' first. The form's own KeyDown, which ShowHelpOnF9KeyDown handles to show help on F9, sees
    ''' them only when the form's KeyPreview is True, so with KeyPreview off an F9 pressed inside a
    ''' field never reaches that handler.
    ''' </summary>
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The tab control owns the option pages. Only one page is shown at a time, but controls on
    ''' hidden pages still exist and keep their values, so reading a field from another page does
    ''' not depend on which page is selected.
    ''' </summary>
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    ''' <summary>
    ''' PageVisible set to False removes this page's tab header but keeps its controls and their
    ''' values alive, and PageEnabled set to False keeps the header but blocks input to every
    ''' control on the page. Moving a control to another page changes its Parent, not the field that
    ''' names it.
    ''' </summary>
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The BarManager places its bars into the BarDockControls declared below. A bar has nowhere to
    ''' dock on an edge that has no dock control, and each BarButtonItem appears only where a link
    ''' to it has been added to a bar or sub-menu.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' A Bar is a toolbar, main menu or status bar owned by _barManager. Its dock style decides
    ''' which dock control holds it, and an item shows on it only through a link in its ItemLinks.
    ''' One item may be linked into several bars and then shares one Caption and one Enabled state
    ''' across all of them.
    ''' </summary>
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' ItemClick on a BarButtonItem passes ItemClickEventArgs, the signature CloseMenuItemClick
    ''' has, so that handler fits this event type. A handler attached with AddHandler stays on the
    ''' old item if this field is later given a new one, whereas a Handles clause moves with the
    ''' field, so mixing the two styles splits behaviour on replacement.
    ''' </summary>
    Friend WithEvents _barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Enabled False on the item greys every link to it and stops ItemClick, and Visibility set to
    ''' Never hides every link. Both act on the item itself, so showing it on one bar while hiding
    ''' it on another takes separate items or removing a link.
    ''' </summary>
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
    ''' <summary>
    ''' Tab key order on each page follows TabIndex among controls that share a parent. A
    ''' GroupControl takes its turn by its own TabIndex, and its children are then visited by their
    ''' TabIndex inside the group before focus moves on to the group's next sibling.
    ''' </summary>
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
    ''' <summary>
    ''' Like _gridControl1, this grid draws rows only through the view set as its MainView. A view
    ''' that exists but is not MainView does not show here, and changes made to it have no visible
    ''' effect on this grid.
    ''' </summary>
    Friend WithEvents _gridControl2 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Hiding a GridView column with Visible False keeps it in Columns and sets its VisibleIndex to
    ''' -1, so index 0 still names the same column afterward. A hidden column also stays in any sort
    ''' already set on it, so rows can be ordered by data the user cannot see.
    ''' </summary>
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupControl2 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' CInt throws OverflowException once Value passes Integer.MaxValue, 2147483647. A spin editor
    ''' left with no range can hold 3000000000, which converts to Long but not to Integer. A
    ''' MaxValue at or below Integer.MaxValue keeps that conversion from failing.
    ''' </summary>
    Friend WithEvents _spinEdit2 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' A Windows Forms Label treats "&amp;" as a mnemonic marker by default: "&amp;Size" underlines
    ''' S and Alt+S moves focus to the next control in tab order, while "A &amp;&amp; B" shows one
    ''' ampersand. Translated captions placed here follow the same rule, so a lone "&amp;" in them
    ''' disappears from the display.
    ''' </summary>
    Friend WithEvents _label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextEdit.Text is an empty string when the box is empty, but EditValue can be Nothing. Code
    ''' that reads EditValue must check for Nothing before converting it.
    ''' </summary>
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Properties.ReadOnly stops typing but leaves the box focusable and its Text assignable from
    ''' code. Enabled False also greys it and takes it out of the tab order. Either way, Text still
    ''' returns whatever was last assigned.
    ''' </summary>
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
    ''' <summary>
    ''' Properties.GetDataSourceRowByKeyValue maps EditValue back to its row and returns Nothing
    ''' when no row has that key. A key saved earlier and later removed from the data source
    ''' therefore reads back as no row rather than as an error, and code that uses the row must test
    ''' it for Nothing first.
    ''' </summary>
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
    ''' <summary>
    ''' ItemIndex gives the position of the chosen row in the data source, and -1 when none is
    ''' chosen. With keys 1 to 10 in order, EditValue 5 gives ItemIndex 4. Reordering the source
    ''' moves that index while the key stays 5, so EditValue is the value that survives a change of
    ''' order.
    ''' </summary>
    Friend WithEvents _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Text keeps leading and trailing spaces exactly as typed, so " abc" and "abc" differ in any
    ''' comparison unless the code trims first. Trim also turns a box that holds only spaces into an
    ''' empty string.
    ''' </summary>
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' When EditValue is Nothing or DBNull.Value, the box shows Properties.NullText in place of a
    ''' display value. Its default is "[EditValue is null]", so a lookup with no choice shows that
    ''' literal text to the user unless NullText is set.
    ''' </summary>
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _tabPage5 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' GroupControl.Text is the caption on its header strip. Setting ShowCaption to False hides
    ''' that strip and gives its height to the children, while the group's Enabled and Visible
    ''' settings still reach every child.
    ''' </summary>
    Friend WithEvents _groupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl4 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' With Properties.EditValueChangedFiringMode set to Buffered, EditValueChanged waits until
    ''' typing pauses for EditValueChangedDelay milliseconds instead of firing on every keystroke.
    ''' Default fires at once. A handler that does costly work per change behaves very differently
    ''' in the two modes.
    ''' </summary>
    Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Nested GroupControls pass disabling down. While an outer group has Enabled False, reading
    ''' Enabled on an inner group or its children returns False even though their own setting is
    ''' True. They read True again as soon as the outer group is re-enabled.
    ''' </summary>
    Friend WithEvents _groupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl10 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' The spin buttons and arrow keys change Value by Properties.Increment, which is 1 by default.
    ''' With Increment 0.5 and Value 2, two clicks up give 3. Properties.IsFloatValue set to False
    ''' limits the editor to whole numbers.
    ''' </summary>
    Friend WithEvents _spinEdit3 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' With AutoSize True, a Label grows to fit its text, so a longer translated caption can run
    ''' under the editor beside it. With AutoSize False the label keeps its size and clips the text
    ''' instead.
    ''' </summary>
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires after Checked has already changed, so a handler reads the new state.
    ''' Assigning Checked from code raises it too, so loading saved settings into this box runs any
    ''' handler meant for user clicks unless that handler guards against it.
    ''' </summary>
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Under the default Option Compare Binary, "=" between two Text values is case-sensitive, so
    ''' "Abc" = "abc" is False. String.Equals with StringComparison.OrdinalIgnoreCase compares them
    ''' without regard to case.
    ''' </summary>
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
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
    Friend WithEvents _tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl17 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Properties.PasswordChar and UseSystemPasswordChar only mask what is drawn. Text and
    ''' EditValue still return the plain characters the user typed.
    ''' </summary>
    Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl12 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Value keeps the Decimal scale it was given, so 2.50 and 2.5 are equal as numbers, yet
    ''' ToString returns "2.50" and "2.5". Text stored from this editor can take more than one form
    ''' for the same number unless it is formatted explicitly.
    ''' </summary>
    Friend WithEvents _spinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl13 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Decimal.Parse on stored text depends on the current culture. "1,5" is one and a half under
    ''' French settings but fifteen under English ones, where the comma is a group separator.
    ''' Passing CultureInfo.InvariantCulture to both ToString and Parse keeps the round trip stable.
    ''' </summary>
    Friend WithEvents _spinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl14 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Going through text loses the conversion rules of CInt: 2.0D.ToString() gives "2.0", and
    ''' Integer.Parse("2.0") throws FormatException. CInt(2.0D) returns 2 directly, so converting
    ''' Value numerically avoids the failure.
    ''' </summary>
    Friend WithEvents _spinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _textEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl26 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A control has exactly one Parent. Adding it to another container's Controls removes it from
    ''' this group, and it then follows the new container's Enabled and Visible settings instead.
    ''' </summary>
    Friend WithEvents _groupControl15 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' ColorEdit works with System.Drawing.Color. For storage as a number, ToArgb gives an Integer:
    ''' opaque red is &amp;HFFFF0000, which is -65536, and Color.FromArgb(-65536) restores it. A
    ''' restored colour does not compare equal to the named Color.Red, because Color equality also
    ''' compares the name, so compare ToArgb results instead.
    ''' </summary>
    Friend WithEvents _colorEdit1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' An unset colour is Color.Empty, whose ToArgb is 0, while opaque black gives -16777216
    ''' (&amp;HFF000000). Color.FromArgb(0) also gives 0, so the ARGB number alone cannot tell "no
    ''' colour" from fully transparent black; IsEmpty can.
    ''' </summary>
    Friend WithEvents _colorEdit2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Properties.ValueChecked and ValueUnchecked decide what EditValue holds. Set to 1 and 0,
    ''' EditValue becomes an Integer while Checked still reads Boolean, so code that saves EditValue
    ''' and code that reads Checked see different types for the same box.
    ''' </summary>
    Friend WithEvents _checkEdit4 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' ToArgb includes alpha. Half-transparent red, alpha &amp;H80, gives &amp;H80FF0000, which is
    ''' -2130771968, while opaque red is -65536. A format that stores only red, green and blue drops
    ''' the transparency on the round trip.
    ''' </summary>
    Friend WithEvents _colorEdit3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' CBool(EditValue) works while EditValue is Boolean. Once ValueChecked is a non-numeric string
    ''' such as "Y", it throws InvalidCastException. Checked reads the state without that
    ''' conversion.
    ''' </summary>
    Friend WithEvents _checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _colorEdit4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Color.Transparent is ARGB &amp;H00FFFFFF, which is 16777215. A positive stored Integer
    ''' therefore means an alpha below &amp;H80, not an opaque colour, and every fully opaque colour
    ''' has a top byte of FF and stores as a negative Integer.
    ''' </summary>
    Friend WithEvents _colorEdit5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label16 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label17 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit7 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' ColorTranslator.ToHtml writes named colours by name and every other colour as #RRGGBB with
    ''' no alpha byte. An unnamed translucent colour saved that way therefore comes back opaque from
    ''' ColorTranslator.FromHtml.
    ''' </summary>
    Friend WithEvents _colorEdit8 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit9 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label20 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit10 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Color.Name returns "Red" for the named colour but "ffff0000" for Color.FromArgb(-65536), the
    ''' same ARGB value. Saving Name can write one colour in two different forms, while ToArgb gives
    ''' one number for both.
    ''' </summary>
    Friend WithEvents _colorEdit11 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit12 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label23 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _colorEdit13 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit14 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label25 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit15 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' A disabled SimpleButton raises no Click and cannot take focus. When a button is assigned to
    ''' the form's AcceptButton, Enter clicks it; CancelButton does the same for Escape.
    ''' </summary>
    Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A button whose DialogResult is set closes the form and returns that value only when the form
    ''' was opened with ShowDialog. On a form opened with Show, the click just sets the form's
    ''' DialogResult and the form stays open.
    ''' </summary>
    Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _labelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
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
    ''' <summary>
    ''' Text on a CheckEdit is its caption, not its state, so reading Text never tells whether the
    ''' box is ticked. A click on the caption toggles the box just as a click on the box itself
    ''' does.
    ''' </summary>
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
    Friend WithEvents _labelControl51 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' From here to _textEdit51, and again from _labelControl53 to _textEdit62, the buttons sit
    ''' next to text boxes in declaration order. That order carries no layout or event wiring, so
    ''' which box a button fills depends only on the handler attached to its Click.
    ''' </summary>
    Friend WithEvents _simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit49 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label45 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit18 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl19 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit53 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit55 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit57 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit58 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit59 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit60 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit61 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label46 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit63 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit64 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit65 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label47 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit66 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit67 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A BarSubItem opens a drop-down of its own item links. Items reached only through it are
    ''' hidden until the drop-down is opened.
    ''' </summary>
    Friend WithEvents _barSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _colorEdit26 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label62 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit18 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Fix truncates toward zero while CInt rounds: Fix(2.7) is 2 and CInt(2.7) is 3, and for -2.7
    ''' they give -2 and -3. Turning Value into a count needs one of the two chosen on purpose.
    ''' </summary>
    Friend WithEvents _spinEdit10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label63 As System.Windows.Forms.Label
    Friend WithEvents _textEdit81 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit82 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label64 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit83 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _checkEdit19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _tabPage13 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _checkEdit20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textEdit84 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit85 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl27 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label65 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit22 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _colorEdit27 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label66 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit28 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label67 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit29 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label68 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label69 As System.Windows.Forms.Label
    Friend WithEvents _textEdit86 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit87 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit88 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl28 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit89 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit90 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit91 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit92 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl88 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl29 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit93 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit94 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl89 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl90 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label70 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit23 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit22 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl30 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpEdit24 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit25 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton46 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit95 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton47 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl31 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label71 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit26 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _colorEdit30 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label72 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit31 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label73 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit32 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label74 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label75 As System.Windows.Forms.Label
    Friend WithEvents _textEdit96 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl94 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit97 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl95 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Every SpinEdit in this run returns Decimal from Value. An integer setting needs an explicit
    ''' conversion, and CInt rounds 0.5 to the even neighbour, so 0.5 becomes 0 and 1.5 becomes 2.
    ''' </summary>
    Friend WithEvents _spinEdit13 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit14 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit15 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit16 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit17 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit18 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit19 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit20 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit21 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit22 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit23 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit24 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit25 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit26 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit27 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit28 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit29 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit30 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit31 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit32 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit33 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit34 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit35 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit36 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit37 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit38 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit39 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit40 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit41 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit42 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit43 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Nine CheckEdits run from here to _checkEdit32. Each keeps its own state, and ticking one
    ''' changes no other unless a handler does it, so they do not act as a single exclusive choice.
    ''' </summary>
    Friend WithEvents _checkEdit24 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit25 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit26 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit27 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit28 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit29 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit30 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit31 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit32 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit44 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl97 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton48 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit98 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit99 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl98 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit100 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl99 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label76 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit27 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _spinEdit45 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label77 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit46 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label78 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit33 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit34 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Visible False on this group hides every child as well. While it is hidden, each child's
    ''' Visible reads False even if its own setting is True, and it reads True again once the group
    ''' is shown.
    ''' </summary>
    Friend WithEvents _groupControl32 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl100 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl101 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit47 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit48 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label79 As System.Windows.Forms.Label
    Friend WithEvents _textEdit101 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _checkEdit35 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit36 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit49 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl102 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit102 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit50 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label80 As System.Windows.Forms.Label
    Friend WithEvents _groupControl33 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit103 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl103 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit104 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl104 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _colorEdit33 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label81 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit37 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit51 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label82 As System.Windows.Forms.Label
    Friend WithEvents _textEdit105 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl105 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl34 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit106 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit107 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl106 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl107 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl35 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _colorEdit34 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label83 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit35 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label84 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit36 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label85 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit38 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _spinEdit52 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label86 As System.Windows.Forms.Label
    Friend WithEvents _textEdit108 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl108 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit109 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl109 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton51 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl36 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _colorEdit37 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label87 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit38 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label88 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit39 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label89 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit39 As DevExpress.XtraEditors.CheckEdit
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
    Friend WithEvents _labelControl113 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit115 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit116 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl114 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl115 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit117 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl116 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit118 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl117 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl38 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' By default a ComboBoxEdit lets the user type text that is not in its Items list, so its
    ''' value may be any string, including one that matches no item.
    ''' </summary>
    Friend WithEvents _comboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _labelControl118 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton54 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit119 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl119 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl39 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit120 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl120 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit121 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl121 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl40 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label96 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit55 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit122 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl122 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit123 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl123 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton55 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton56 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Selecting this page, by a click or by setting SelectedTabPage from code, raises
    ''' SelectedPageChanged on _tabControl. A handler that reacts to page changes therefore also
    ''' runs when code switches pages.
    ''' </summary>
    Friend WithEvents _tabPage14 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl41 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label97 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit56 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit124 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Same Color rules as _colorEdit1: persist ToArgb and compare by ToArgb, because a colour
    ''' rebuilt from a number is not equal to the named colour with the same ARGB value.
    ''' </summary>
    Friend WithEvents _colorEdit43 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit44 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _textEdit125 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _colorEdit45 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label98 As System.Windows.Forms.Label
    Friend WithEvents _textEdit126 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit57 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit58 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit127 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit59 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit60 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit128 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit61 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label99 As System.Windows.Forms.Label
    Friend WithEvents _textEdit129 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _colorEdit46 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit47 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit48 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit49 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit50 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label100 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit51 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit52 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit53 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit54 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _colorEdit55 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label101 As System.Windows.Forms.Label
    Friend WithEvents _label102 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit56 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label103 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit57 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label104 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit58 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label105 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit59 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label106 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit60 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label107 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Windows Forms Labels in this group sit before the TextEdits they caption. A mnemonic in
    ''' a label's text sends focus to whichever control follows it in tab order, so TabIndex, not
    ''' declaration order, decides which box receives it.
    ''' </summary>
    Friend WithEvents _groupControl42 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label108 As System.Windows.Forms.Label
    Friend WithEvents _textEdit130 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label109 As System.Windows.Forms.Label
    Friend WithEvents _textEdit131 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label110 As System.Windows.Forms.Label
    Friend WithEvents _textEdit132 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl43 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label111 As System.Windows.Forms.Label
    Friend WithEvents _textEdit133 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label112 As System.Windows.Forms.Label
    Friend WithEvents _textEdit134 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label113 As System.Windows.Forms.Label
    Friend WithEvents _textEdit135 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label114 As System.Windows.Forms.Label
    Friend WithEvents _textEdit136 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label115 As System.Windows.Forms.Label
    Friend WithEvents _textEdit137 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label116 As System.Windows.Forms.Label
    Friend WithEvents _textEdit138 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl44 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl124 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit62 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl125 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton57 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit139 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl126 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Same free-text behaviour as _comboBoxEdit1: the value may not be one of the listed items
    ''' unless text editing is turned off.
    ''' </summary>
    Friend WithEvents _comboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _checkEdit42 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _label117 As System.Windows.Forms.Label
    Friend WithEvents _label118 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit63 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _checkEdit43 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit44 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit45 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl127 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit28 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label119 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit29 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl128 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl129 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label120 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit64 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit140 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton58 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl45 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label121 As System.Windows.Forms.Label
    Friend WithEvents _lookUpEdit30 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _colorEdit61 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label122 As System.Windows.Forms.Label
    Friend WithEvents _checkEdit46 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _colorEdit62 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label123 As System.Windows.Forms.Label
    Friend WithEvents _colorEdit63 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _label124 As System.Windows.Forms.Label
    Friend WithEvents _spinEdit65 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label125 As System.Windows.Forms.Label
    Friend WithEvents _textEdit141 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl130 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit142 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl131 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton59 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit143 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl132 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit66 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl133 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton60 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit144 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _tabPage15 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl46 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _spinEdit67 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label126 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton61 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit145 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit68 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label127 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton62 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit146 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit69 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label128 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton63 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit147 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit70 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label129 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton64 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit148 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit71 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label130 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton65 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit149 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit72 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label131 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton66 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit150 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit73 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label132 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton67 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit151 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit74 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit75 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label133 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton68 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit152 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label134 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton69 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit153 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label135 As System.Windows.Forms.Label
    Friend WithEvents _textEdit154 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label136 As System.Windows.Forms.Label
    Friend WithEvents _textEdit155 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label137 As System.Windows.Forms.Label
    Friend WithEvents _textEdit156 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit76 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _spinEdit77 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelControl134 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl135 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl136 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit157 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl47 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Same rules as the other LookUpEdits: EditValue is the key, not the text, and an empty choice
    ''' can be Nothing or DBNull.Value.
    ''' </summary>
    Friend WithEvents _lookUpEdit31 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl137 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit32 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit33 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl138 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl139 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ItemShortcut gives a bar item a key combination, such as Ctrl+S, that raises ItemClick
    ''' without opening any menu. Items reached only through _barSubItem1 still respond to their
    ''' shortcuts while hidden in the drop-down.
    ''' </summary>
    Friend WithEvents _barButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _textEdit158 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl140 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit47 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _label138 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton70 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit159 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit78 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label139 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton71 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit160 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit161 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl141 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit79 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _label140 As System.Windows.Forms.Label
    Friend WithEvents _simpleButton72 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit162 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit163 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl142 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit164 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl143 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _groupControl48 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl144 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl145 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit80 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton73 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit165 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit81 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton74 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit166 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl146 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl147 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit82 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton75 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit167 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _spinEdit83 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton76 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit168 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton77 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl148 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit169 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton78 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl149 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit34 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label141 As System.Windows.Forms.Label
    Friend WithEvents _textEdit170 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl150 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit35 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl151 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton79 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit171 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl152 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit172 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl153 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton80 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit173 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl154 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton81 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit174 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so barButtonItem3 would clash with any other member
    ''' named BarButtonItem3 in any part of this class. The leading underscore, not the case, is
    ''' what keeps it apart from _barButtonItem1 and its siblings.
    ''' </summary>
    Friend WithEvents barButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lookUpEdit51 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A SimpleButton: its Text is the caption painted on it, set by code or in the designer. User
    ''' action on it arrives as Click, not as typed text.
    ''' </summary>
    Friend WithEvents onglet_dash As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents onglet_dash_txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents onglet_dashtxt4 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Declared as a SimpleButton, not a TextEdit. Reading Text gives the button caption, and the
    ''' user cannot type into it.
    ''' </summary>
    Friend WithEvents onglet_dashtxt3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents onglet_dashtxt2 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Also a SimpleButton, like onglet_dashtxt3. Among the onglet_ fields, the editable boxes are
    ''' onglet_dash_txt, onglet_dashtxt2, onglet_dashtxt4 and onglet_dash_lab.
    ''' </summary>
    Friend WithEvents onglet_dashtxt1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A TextEdit, so unlike the LabelControls appli and bestwebvendu declared below it, the user
    ''' can change its text unless Properties.ReadOnly is set.
    ''' </summary>
    Friend WithEvents onglet_dash_lab As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A LookUpEdit, not a ComboBoxEdit, so its value is a ValueMember key read through EditValue.
    ''' It has no Items list or SelectedIndex; ItemIndex gives the chosen row's position.
    ''' </summary>
    Friend WithEvents lang_cmb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents appli As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bestwebvendu As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The CE_, ChEd_ and SE_ fields with this stem are a ColorEdit, a CheckEdit and a SpinEdit.
    ''' The shared stem links them only by name, so unticking ChEd_BarkodTamamenYapistirIsareti
    ''' disables or hides neither of the other two unless a handler does it.
    ''' </summary>
    Friend WithEvents CE_BarkodTamamenYapistirIsareti As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ChEd_BarkodTamamenYapistirIsareti As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SE_BarkodTamamenYapistirIsareti As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TE_BarkodTamamenYapistirIsaretinden_Sonra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TE_BarkodTamamenYapisma As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChEd_BarkodTamamenYapisma As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A different page from _tabPage13, although the names are alike. Visual Basic ignores case
    ''' but not underscores or prefixes, so setting PageVisible or selecting a page through the
    ''' wrong field acts on the other tab.
    ''' </summary>
    Friend WithEvents XtraTabPage13 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TE_RastgelePart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TE_TUMU_Part As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A GroupControl, so it draws a caption strip from its Text unless ShowCaption is False. Its
    ''' Enabled and Visible settings reach every control placed inside it.
    ''' </summary>
    Friend WithEvents PnlControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents L_Renk_Secildi As System.Windows.Forms.Label
    Friend WithEvents TE_RenkListesi_RenkNoKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TE_RenkListesi_ListedeGorunecekRenk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTwentyFirstTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLookUpEdit78 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetLookUpEdit80 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetLookUpEdit82 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetSecondCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetTextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetFirstLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionColorEdit1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetTextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSpinEdit142 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionTextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionColorEdit2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionTextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSpinEdit292 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetCheckEdit402 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetFirstTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetColorEdit65 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetColorEdit69 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetCheckEdit64 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetColorEdit78 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetCheckEdit80 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionColorEdit4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionTextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFifthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFourthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTwelfthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetEleventhTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetEighthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFourteenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetThirteenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit4 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' GetSpin11 down to GetSpin2 are declared in descending order and interleaved with
    ''' OptionSpinEdit fields. Declaration order has no effect on layout, tab order or event wiring,
    ''' which come from each control's own properties.
    ''' </summary>
    Friend WithEvents GetSpin11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetNineteenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetEighteenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFirstSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetFirstColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit7 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetSecondColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetFirstCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetSecondLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetThirdLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetFifthLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetFourthLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetSixthLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpGetter30 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetTwentySecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTwentyThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter104 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText7 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' NormalizeThirdText writes to this box, so a search for a field named after that handler does
    ''' not lead here. It follows the same current-text-in, result-out pattern as the other path
    ''' fields.
    ''' </summary>
    Friend WithEvents GetText6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter98 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter92 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter86 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter80 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter74 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter68 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter116 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter110 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter122 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBoxGetter128 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionLookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionTextEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionColorEdit8 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit9 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetCheckEdit57 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetCheckEdit56 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTextEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionTextEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionColorEdit10 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit11 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit12 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionTextEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionColorEdit13 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit14 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit15 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionTextEdit33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit13 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionColorEdit16 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit17 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit18 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GetCheckEdit66 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionSpinEdit14 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetSpin13 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GetCheckEdit65 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTextEdit35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionTextEdit36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionColorEdit19 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionSpinEdit15 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Color18 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color17 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color16 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color15 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color14 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents OptionColorEdit20 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color12 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color11 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color10 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color9 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color8 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color7 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Color4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Spin6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionSpinEdit16 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Spin4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Spin3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Spin1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Spin2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionTextEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetText14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text16 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Because typing is free by default, Text can hold a string that is in no item. If Items holds
    ''' "A" and "B" and the user types "C", Text is "C" while SelectedIndex is -1 and SelectedItem
    ''' is Nothing.
    ''' </summary>
    Friend WithEvents Combo1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Spin7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Check1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Spin8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Check3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Lookup1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Lookup2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Spin9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionTextEdit43 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Passed second, after StyleEdit1, to the StyleEditorForm constructor in OpenDocumentClick.
    ''' The editor receives this control object itself, so if the field is later assigned another
    ''' TextEdit, an editor built earlier still holds the old one.
    ''' </summary>
    Friend WithEvents GetText1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionSpinEdit17 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Fourth argument to StyleEditorForm. GetColor1, GetColor3 and GetColor2 are declared here in
    ''' the same 1-3-2 order in which they are passed, so the number in each name is not its
    ''' position in the call.
    ''' </summary>
    Friend WithEvents GetColor1 As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' Fifth argument, placed before GetColor2 in the constructor call. Swapping it with GetColor2
    ''' there would hand each colour to the other parameter without any compile error, since both
    ''' are ColorEdits.
    ''' </summary>
    Friend WithEvents GetColor3 As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' Sixth argument to StyleEditorForm, followed in the call by GetCheck1 and GetLookUp1.
    ''' </summary>
    Friend WithEvents GetColor2 As DevExpress.XtraEditors.ColorEdit
    ''' <summary>
    ''' Seventh argument. The editor is built only when FormLauncher.ActivateOwnedForm returns
    ''' False, so whenever that call returns True no new editor is made and this control is not
    ''' passed again.
    ''' </summary>
    Friend WithEvents GetCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetText17 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' GetLookUp3 and GetLookUp2 are not passed to StyleEditorForm. Only GetLookUp1, declared after
    ''' them, goes to the editor.
    ''' </summary>
    Friend WithEvents GetLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetLookUp2 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Eighth and last argument to StyleEditorForm. The editor gets a LookUpEdit whose EditValue is
    ''' a key that may be Nothing or DBNull.Value, as described on _lookUpEdit1.
    ''' </summary>
    Friend WithEvents GetLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CompareThemeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ExtraLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' NormalizeFifteenthText fills this box using the same call shape as every
    ''' BrowseForExistingFile call in the form: current text first, then False and String.Empty.
    ''' </summary>
    Friend WithEvents FifteenthPathTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' NormalizeFirstText passes this box's current text to AppHelper.BrowseForExistingFile as the
    ''' starting point and assigns the returned string back to Text. If the box holds a.txt and the
    ''' helper returns b.txt, Text becomes b.txt. If the helper throws, the assignment never runs
    ''' and a.txt stays.
    ''' </summary>
    Friend WithEvents FirstPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstStatusLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' NormalizeFourthText assigns Text, and EditValue follows it, so code that reads either
    ''' property after the handler returns sees the browsed path.
    ''' </summary>
    Friend WithEvents FourthPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' NormalizeSecondText has no Try block, unlike OpenDocumentClick. An exception from the helper
    ''' skips the assignment, and this box keeps its previous text.
    ''' </summary>
    Friend WithEvents SecondPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondStatusLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' First argument to StyleEditorForm, a TextEdit. StyleEdit2 goes third, after GetText1, so the
    ''' two StyleEdit fields are not adjacent in the call.
    ''' </summary>
    Friend WithEvents StyleEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A SpinEdit, although its name pattern matches the TextEdit StyleEdit1. The third parameter
    ''' of StyleEditorForm therefore receives an editor whose Value is a Decimal, not text.
    ''' </summary>
    Friend WithEvents StyleEdit2 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Whatever BrowseForExistingFile returns to NormalizeTenthText is stored in Text with no
    ''' check, an empty string included. After a browse, this box holds exactly the helper's result.
    ''' </summary>
    Friend WithEvents TenthPathTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Written by NormalizeThirteenthText. IO.File.Exists returns False, without throwing, for an
    ''' empty string or a malformed path, so a later existence check on this text treats both the
    ''' same as a missing file.
    ''' </summary>
    Friend WithEvents ThirteenthPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLookUpEdit As DevExpress.XtraEditors.LookUpEdit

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
