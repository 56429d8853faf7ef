' Declares the designer-managed side of DataEntryForm4: the component container, a tab control
' with its page, an error provider, a long run of DevExpress editors, labels, buttons, group boxes
' and panels, and then private lists and scalar fields. The DesignerGenerated attribute marks the
' class as maintained by the Windows Forms designer, which rewrites these declarations from the
' form layout, so hand edits here can be overwritten. Handler code reaches controls through their
' WithEvents fields. The lists, numbers, flags and strings are instance state that lasts for the
' life of one form and is shared by every handler that reads it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is a Friend WithEvents field, so handlers can attach to it through Handles
    ''' clauses and any code in the same assembly can reach it. Assigning a different control to one
    ''' of these fields moves its Handles handlers from the old instance to the new one. Renaming a
    ''' field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    ''' <summary>
    ''' DXErrorProvider shows an error icon and tooltip beside an editor. A mark stays until it is
    ''' set again with no error text, so a value the user has corrected keeps its icon until that
    ''' happens.
    ''' </summary>
    Friend WithEvents _errorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    ''' <summary>
    ''' A tab page shows its controls only while it is the selected page of _tabControl. Controls on
    ''' an unselected page stay in the form but are hidden from the user.
    ''' </summary>
    Friend WithEvents _tabPage01 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _label01 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' For a LookUpEdit, EditValue holds the key from the bound list's value member, not the text
    ''' shown, so checks that compare EditValue are comparing keys.
    ''' </summary>
    Friend WithEvents _lookUpEdit01 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label02 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit02 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A SimpleButton raises Click only while Enabled is True. A handler can therefore switch its
    ''' button off around its own work, as CopyEditValue does with CopyButton.
    ''' </summary>
    Friend WithEvents _button01 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each SearchLookUpEdit is declared just before the GridView with the same number. GridView is
    ''' the view type DevExpress uses for a SearchLookUpEdit's popup list, so that list's columns
    ''' and filtering are set on a grid view rather than on the editor itself.
    ''' </summary>
    Friend WithEvents _searchLookUpEdit01 As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' Popup settings such as ShowAutoFilterRow belong to the grid view, not to the search editor,
    ''' so InitializeLookupGrid changes them through Properties.View and not on the editor.
    ''' </summary>
    Friend WithEvents _gridView01 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _button02 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label03 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button03 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchLookUpEdit02 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView02 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _button04 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label04 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button05 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label05 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label06 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label07 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button06 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button07 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button08 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button09 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' DateEdit keeps EditValue as an Object that can be Nothing, but it also exposes a
    ''' non-nullable DateTime property. Code that reads DateTime.Date, as ValidateInput does,
    ''' therefore always gets a date to compare.
    ''' </summary>
    Friend WithEvents _dateEdit01 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label08 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit02 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label09 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Checked is the Boolean form of the check state. StartLoadAsync branches on Checked of its
    ''' check boxes, so changing a box changes which load and print steps run.
    ''' </summary>
    Friend WithEvents _checkEdit01 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' GroupControl is a captioned container. Hiding or disabling it also hides or disables every
    ''' control placed inside it.
    ''' </summary>
    Friend WithEvents _groupControl01 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit02 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' TextEdit.EditValue is typed Object, so arithmetic and comparisons on it in this class are
    ''' late-bound and convert at run time. Text that cannot convert throws InvalidCastException
    ''' instead of failing to compile.
    ''' </summary>
    Friend WithEvents _textEdit01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit02 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _pictureEdit01 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit03 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _pictureEdit02 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _button10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl02 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Labels share one number sequence across the _label and _labelControl prefixes: _label13 is
    ''' followed by _labelControl14 and then _label15. The prefix therefore says nothing about order
    ''' or type.
    ''' </summary>
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit03 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label19 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This field and label22 have no leading underscore, so any Handles clause or code that uses
    ''' them must spell the name exactly as declared.
    ''' </summary>
    Friend WithEvents label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchLookUpEdit03 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView03 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents label22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label24 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' MemoEdit is a multi-line TextEdit. The OpenChildForm handlers pass memos like this one to
    ''' TextEntryForm so their text can be edited in a separate window.
    ''' </summary>
    Friend WithEvents _memoEdit01 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _searchLookUpEdit04 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView04 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit04 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl26 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' SpinEdit holds its value as Decimal, not Integer, so whole-number use depends on how the
    ''' value is converted where it is read.
    ''' </summary>
    Friend WithEvents _spinEdit01 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' The _buttonControl prefix marks the same SimpleButton type as the _button fields, and one
    ''' number sequence runs through both prefixes: _button13, then _buttonControl14, then
    ''' _button15.
    ''' </summary>
    Friend WithEvents _buttonControl14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl03 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookUpEdit05 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button15 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A SearchLookUpEdit popup has a search box that filters the grid view's rows. The editor's
    ''' EditValue is still the selected row's key, not the text typed into the search box.
    ''' </summary>
    Friend WithEvents _searchLookUpEdit05 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView05 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _searchLookUpEdit06 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView06 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _memoEdit02 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _searchLookUpEdit07 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView07 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit06 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit02 As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Like _spinEdit01, this holds a Decimal. A late-bound test such as EditValue = 0 is True only
    ''' for an exact zero, so 0.001 counts as a non-zero amount.
    ''' </summary>
    Friend WithEvents _spinEdit03 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _lookUpEdit07 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit08 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit03 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _label51 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TimeEdit's value is also a DateTime, so the time the user entered is in its TimeOfDay.
    ''' Cutting the value to its Date, as ValidateInput does for dates, would drop that time.
    ''' </summary>
    Friend WithEvents _timeEdit01 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _label52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchLookUpEdit08 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView08 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _label60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinEdit04 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _groupControl04 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _label61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit09 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _memoEdit03 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _label68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label70 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' PanelControl is a plain container. Locations of controls on a panel are measured from the
    ''' panel's corner, so moving the panel moves its controls with it.
    ''' </summary>
    Friend WithEvents _panelControl01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _label71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _panelControl02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _panelControl03 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _panelControl04 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _panelControl05 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _button21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonControl23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookUpEdit13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label75 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These lists are Nothing until they are created. Calling Add or reading Count before that
    ''' throws NullReferenceException.
    ''' </summary>
    Private _intListOne As List(Of Integer)
    ''' <summary>
    ''' List(Of Integer) keeps insertion order and allows duplicates. A number added twice is
    ''' therefore counted twice by Count and appears twice in anything built from the list.
    ''' </summary>
    Private _intListFour As List(Of Integer)
    ''' <summary>
    ''' Integer and Byte fields start at 0 and Boolean fields start at False. An unset value
    ''' therefore looks the same as a stored 0 or False.
    ''' </summary>
    Private _intValue01 As Integer
    ''' <summary>
    ''' The numbers in these field names only follow declaration order within each kind. For
    ''' example, _intValue01, _intValue02 and _intValue03 appear in rising order, with Byte and
    ''' String fields placed between them.
    ''' </summary>
    Private _intValue02 As Integer
    ''' <summary>
    ''' Byte holds only 0 to 255. With Visual Basic's default overflow checking, assigning 256 or -1
    ''' from an Integer throws OverflowException instead of wrapping.
    ''' </summary>
    Private _byteValue01 As Byte
    Private _intValue03 As Integer
    ''' <summary>
    ''' In Visual Basic, adding two Byte values gives a Byte result. So 200 + 100 throws
    ''' OverflowException even when the sum is assigned to an Integer. Converting an operand with
    ''' CInt first avoids this.
    ''' </summary>
    Private _byteValue02 As Byte
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. The &amp; operator and Len treat
    ''' Nothing as empty, but instance members such as Length throw NullReferenceException.
    ''' </summary>
    Private _stringValue01 As String
    Private _byteValue03 As Byte
    Private _stringValue02 As String
    Private _boolValue01 As Boolean
    Private _intValue04 As Integer
    Private _intValue05 As Integer
    Private _byteValue04 As Byte
    Private _intValue06 As Integer
    Private _byteValue05 As Byte
    Private _stringValue03 As String
    Private _intValue07 As Integer
    Private _stringValue04 As String
    Private _stringValue05 As String
    Private _stringValue06 As String
    Private _stringValue07 As String
    Private _intValue08 As Integer
    Private _boolValue02 As Boolean
    ''' <summary>
    ''' Unlike the Friend controls above, these state fields are Private. They are visible only
    ''' inside DataEntryForm4, including its other partial files such as the validation and export
    ''' code.
    ''' </summary>
    Private _stringValue08 As String

End Class
