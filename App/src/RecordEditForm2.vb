' Declares the controls and form-wide state of a DevExpress editing form. The WithEvents fields
' give the Handles clauses of this partial class controls to bind to. The Dim and Public fields
' hold values that event code shares between calls and, for the public ones, with other forms. No
' field here has an initializer, so each starts at its type default until some code assigns it.
' The one piece of logic is PartnerId: it reads the SearchLookUp editor on demand and returns its
' value as an Integer only after GridHelper.ValidateSearchLookUpEdit accepts it, otherwise 0.
Imports AlnoLin
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Office.Utils
Imports RestSharp
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Any Handles clause in this class follows whatever instance a WithEvents field currently
    ''' holds. Assigning a new control to one of these fields detaches the handlers from the old
    ''' instance and attaches them to the new one. Friend makes every control reachable from the
    ''' rest of the assembly, not only from this form.
    ''' </summary>
    Friend WithEvents _date1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A WinForms ContextMenuStrip sits alongside the DevExpress bar items, so these menus and
    ''' toolbars are two separate item trees. Wiring an action into one does not make it appear in
    ''' the other.
    ''' </summary>
    Friend WithEvents _contextMenu1 As ContextMenuStrip
    Friend WithEvents _menuItem1 As ToolStripMenuItem
    Friend WithEvents _menuItem2 As ToolStripMenuItem
    Friend WithEvents _menuItem3 As ToolStripMenuItem
    Friend WithEvents _separator1 As ToolStripSeparator
    Friend WithEvents _menuItem4 As ToolStripMenuItem
    Friend WithEvents _menuItem5 As ToolStripMenuItem
    Friend WithEvents _separator2 As ToolStripSeparator
    Friend WithEvents _menuItem6 As ToolStripMenuItem
    ''' <summary>
    ''' A BarSubItem is a drop-down container in a DevExpress bar. The BarButtonItem fields raise
    ''' ItemClick rather than the Click event of the ToolStripMenuItem fields, so handlers for the
    ''' two kinds of item are not interchangeable.
    ''' </summary>
    Friend WithEvents _subItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButton10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _button3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _text18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _time1 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _button4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButton13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuItem7 As ToolStripMenuItem
    Friend WithEvents _separator3 As ToolStripSeparator
    Friend WithEvents _menuItem8 As ToolStripMenuItem
    Friend WithEvents _menuItem9 As ToolStripMenuItem
    Friend WithEvents _label24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _separator4 As ToolStripSeparator
    Friend WithEvents _menuItem10 As ToolStripMenuItem
    Friend WithEvents _menuItem11 As ToolStripMenuItem
    Friend WithEvents _barButton17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _separator5 As ToolStripSeparator
    Friend WithEvents _label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _separator6 As ToolStripSeparator
    Friend WithEvents _menuItem12 As ToolStripMenuItem
    Friend WithEvents _menuItem13 As ToolStripMenuItem
    Friend WithEvents _separator7 As ToolStripSeparator
    Friend WithEvents _menuItem14 As ToolStripMenuItem
    Friend WithEvents _menuItem15 As ToolStripMenuItem
    Friend WithEvents _separator8 As ToolStripSeparator
    Friend WithEvents _menuItem16 As ToolStripMenuItem
    Friend WithEvents _menuItem17 As ToolStripMenuItem
    Friend WithEvents _subItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButton19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lookUp4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _text23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _button5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButton24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _separator9 As ToolStripSeparator
    Friend WithEvents _menuItem18 As ToolStripMenuItem
    Friend WithEvents _barButton27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton28 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps its own Checked state and raises CheckedChanged when toggled. It is
    ''' independent of the two CheckEdit editors declared below.
    ''' </summary>
    Friend WithEvents _checkItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _check1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _label28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp5 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Each XtraTabControl owns the pages listed after it. Controls placed on an unselected page
    ''' still exist and keep their values; they are just not visible.
    ''' </summary>
    Friend WithEvents _tabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _label29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _label31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _memo1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _button6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _menuItem19 As ToolStripMenuItem
    Friend WithEvents _menuItem20 As ToolStripMenuItem
    Friend WithEvents _menuItem21 As ToolStripMenuItem
    Friend WithEvents _menuItem22 As ToolStripMenuItem
    Friend WithEvents _menuItem23 As ToolStripMenuItem
    Friend WithEvents _separator10 As ToolStripSeparator
    Friend WithEvents _menuItem24 As ToolStripMenuItem
    Friend WithEvents _lookUp6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _barButton29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuItem26 As ToolStripMenuItem
    Friend WithEvents _label35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _tabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _button8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUp9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _memoEx1 As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents _date2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _text29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text40 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text43 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text49 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _text51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barButton31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuItem28 As ToolStripMenuItem
    Friend WithEvents _menuItem29 As ToolStripMenuItem
    Friend WithEvents _label38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barButton33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuItem30 As ToolStripMenuItem
    Friend WithEvents _barButton34 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem shows an in-place editor inside a bar, defined by a repository item such as
    ''' the progress-bar repository declared next. Changing the repository's settings affects every
    ''' place that uses that repository item.
    ''' </summary>
    Friend WithEvents _editItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _progressRepository1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents _menuItem31 As ToolStripMenuItem
    Friend WithEvents _button9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _label39 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its drop-down list through a grid view. A GridView field declared
    ''' beside it is the kind of object that provides that popup.
    ''' </summary>
    Friend WithEvents _searchLookUp2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _button10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _menuItem32 As ToolStripMenuItem
    Friend WithEvents _barButton35 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A GridSplitContainer hosts a GridControl and can split it into two synchronized views of the
    ''' same data.
    ''' </summary>
    Friend WithEvents _splitContainer1 As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents _label40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _text53 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barButton36 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A CalcEdit holds a Decimal value entered through a drop-down calculator. When its value is
    ''' read into the Decimal fields below, no conversion from floating point is involved.
    ''' </summary>
    Friend WithEvents _calc1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents _text54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents primaryMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' At class scope Dim declares Private fields that live as long as the form instance. Strings
    ''' and objects start as Nothing, numbers as 0, and Booleans as False. Code that reads them
    ''' before assignment sees those defaults, and calling a member on an unassigned object throws
    ''' NullReferenceException.
    ''' </summary>
    Dim _dataView1 As System.Data.DataView
    Dim _dataView2 As System.Data.DataView
    Dim _stringValue1 As String
    Dim _number1 As Integer
    ''' <summary>
    ''' _isLocked and IsLocked are two separate Boolean fields. VB names ignore case but not the
    ''' leading underscore, so setting one leaves the other unchanged.
    ''' </summary>
    Dim _isLocked As Boolean
    Dim _currentRecord As ProcessingState.ColumnLists
    Dim _savedKey As String
    Dim _activeFilter As String
    Dim _stringValue5 As String
    ''' <summary>
    ''' _recordId is an Integer, while RecordId further down is an unrelated String field. The same
    ''' underscore rule keeps them apart, so they never hold the same value automatically.
    ''' </summary>
    Dim _recordId As Integer
    Dim _number3 As Integer
    Dim _flag3 As Boolean
    ''' <summary>
    ''' These hold references to another form and to grid objects. They stay Nothing until assigned,
    ''' so any code that uses them must run after they are set.
    ''' </summary>
    Dim _ownerForm As DevExpress.XtraEditors.XtraForm
    Dim _gridControl As DevExpress.XtraGrid.GridControl
    Dim _stringValue6 As String
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this label. Any events it
    ''' raises need AddHandler.
    ''' </summary>
    Dim _toolStripLabel1 As ToolStripLabel
    Dim _flag5 As Boolean
    Dim _activeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Dim IsReadOnly As Boolean
    Dim _dataRow1 As System.Data.DataRow
    Dim _dataRow2 As System.Data.DataRow
    Dim _stringValue7 As String
    Dim _columnLists As ProcessingState.ColumnLists
    Dim _stringValue8 As String
    Dim _stringValue9 As String
    Dim _stringValue10 As String
    Dim _stringValue11 As String
    Dim _stringValue12 As String
    Dim MatchCount As Integer
    ''' <summary>
    ''' These repository text editors are also plain fields. Each is Nothing until created, and a
    ''' grid column shows its default editor until one of them is assigned to it.
    ''' </summary>
    Dim _textItemPrimary As RepositoryItemTextEdit
    Dim _textItemAmount As RepositoryItemTextEdit
    Dim _textItemSecondary As RepositoryItemTextEdit
    Dim _textItemFlag As RepositoryItemTextEdit
    Dim _findFilterText As String
    ''' <summary>
    ''' The List(Of String) fields are Nothing until constructed. Contains on them compares strings
    ''' with the default comparer, which is ordinal and case-sensitive, so "A" and "a" count as
    ''' different entries.
    ''' </summary>
    Dim _allowedValues As List(Of String)
    ''' <summary>
    ''' Public fields like this one and those below are read and written directly by other forms. A
    ''' change made here does not raise any notification.
    ''' </summary>
    Public _itemList As List(Of String)
    Dim _additionalInfo As String
    Public ActiveState As Short
    Public Ekremes As Boolean
    Dim IsLocked As Boolean
    Dim ConfirmOverwrite As Boolean
    Dim CanSave As Boolean
    Public _number5 As Integer
    Public _publicFlag1 As Boolean
    Public IsActive As Boolean
    ''' <summary>
    ''' ExportHelper's line writer: the document's partner is the client chosen in SearchLookUp
    ''' (the client PricingForm reads), 0 when none is.
    ''' </summary>
    Friend ReadOnly Property PartnerId As Integer
        Get
            ' The validator is called with an empty string and two False flags. Only when it
            ' returns True is EditValue converted with CInt. For example, a chosen client with
            ' EditValue 42 yields 42.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then Return CInt(SearchLookUp.EditValue)
            ' A rejected or empty selection returns 0, which callers treat as "no partner". An
            ' actual key of 0 therefore cannot be told apart from no selection.
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact. For example, adding 0.1 three times gives exactly 0.3,
    ''' which Double would not, so these fields suit money-like totals.
    ''' </summary>
    Dim _amount1 As Decimal
    Dim LoadQuery As String
    ''' <summary>
    ''' In DevExpress grids a row handle of 0 is the first data row, and "no row" is
    ''' GridControl.InvalidRowHandle. This field's default of 0 therefore points at a real row until
    ''' it is set.
    ''' </summary>
    Public RowHandle As Integer
    Dim _amount2 As Decimal
    Dim _amount3 As Decimal
    ''' <summary>
    ''' Byte holds 0 to 255. With VB's default integer overflow checks, assigning 256 or -1 to these
    ''' fields or to the other Byte fields below throws OverflowException instead of wrapping.
    ''' </summary>
    Dim MinLevel As Byte
    Dim MaxLevel As Byte
    ''' <summary>
    ''' Short ranges from -32768 to 32767. A product that exceeds that range raises
    ''' OverflowException when stored here.
    ''' </summary>
    Public Multiplier As Short
    Public IsApplied As Boolean
    Dim _stringValue16 As String
    Dim _existingCount As Integer
    Dim OriginalId As Integer
    ''' <summary>
    ''' A DataTable starts as Nothing here. Rows and columns exist only after it is created or
    ''' filled.
    ''' </summary>
    Dim _dataTable As DataTable
    Dim _byteValue3 As Byte
    Dim _amount4 As Decimal
    Dim _amount5 As Decimal
    Dim _categoryLabel As String
    Dim _amount6 As Decimal
    Dim _amount7 As Decimal
    Dim _amount8 As Decimal
    Dim _amount9 As Decimal
    Dim _amount10 As Decimal
    Dim StatusCode As Byte
    Dim _amount11 As Decimal
    Dim _number11 As Integer
    Dim _stringValue19 As String
    Dim FirstValue As String
    Dim RecordId As String
    Dim Prefix As String
    Dim FourthValue As String
    Dim FifthValue As String
    Dim _flag17 As Boolean
    Dim _flag18 As Boolean
    Dim IsFlagged As Boolean
    Dim _flag20 As Boolean
    Dim _flag21 As Boolean
End Class
