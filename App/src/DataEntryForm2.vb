' Declares the controls and the private state of a DevExpress XtraForm marked as
' designer-generated. The controls include text, date, lookup and check editors, labels, buttons,
' tab pages, group panels, bar items and a few standard WinForms items. Every control field is
' Friend WithEvents, so a Handles clause on one follows whatever instance is assigned to it, and
' assigning Nothing detaches that handler. The state fields hold sort and filter text, a current
' record and row, result and descriptor objects, and key and filter column names. Every one of
' these fields is Nothing, 0 or False until something assigns it, so controls and state must be
' set before any handler or member reads them.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars
Imports DevExpress.Spreadsheet
Imports System.ComponentModel.DataAnnotations
Imports System.Drawing.Imaging
Imports AlnoLin.Email
Imports MailKit
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A LookUpEdit's EditValue is Nothing until a value is picked or assigned, so code that turns
    ''' the selection into a key has to handle Nothing before converting it.
    ''' </summary>
    Friend WithEvents _groupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _referenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _regionLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A cleared DateEdit has an EditValue of Nothing, while its DateTime property then returns
    ''' DateTime.MinValue. Testing EditValue tells an empty editor apart from a real date, and
    ''' reading DateTime alone does not.
    ''' </summary>
    Friend WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _startDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _phoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _countryLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A BarButtonItem raises ItemClick rather than Click, so a Handles clause for this item, and
    ''' for every other BarButtonItem field here, must name ItemClick.
    ''' </summary>
    Friend WithEvents _printPreviewButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _emailLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Controls placed on a tab page sit in that page's Controls collection, so removing or hiding
    ''' the page takes all of them with it.
    ''' </summary>
    Friend WithEvents _attachmentsTabPage As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A SimpleButton raises the ordinary Click event. Setting Enabled to False stops that event,
    ''' which gives a way to block an action while its inputs are incomplete.
    ''' </summary>
    Friend WithEvents _attachButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _attachmentsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _removeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _typeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _uploadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _priorityLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _zipTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _exportPdfButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _cityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _cityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _streetTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _streetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _houseNumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _houseNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _provinceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _addressTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _mailTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _mailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _mailButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' _mailLabel and _infoLabel are standard WinForms Labels rather than LabelControls, so they do
    ''' not take DevExpress LookAndFeel settings the way the LabelControl fields do.
    ''' </summary>
    Friend WithEvents _mailLabel As System.Windows.Forms.Label
    Friend WithEvents _infoLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The from and to editors are independent controls. Any check that the from date does not fall
    ''' after the to date has to be made by code that reads both.
    ''' </summary>
    Friend WithEvents _fromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _toDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateRangeLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The amount bounds arrive as text. Decimal.Parse throws on empty or non-numeric text, while
    ''' Decimal.TryParse returns False instead, so parsing that tolerates blanks needs TryParse.
    ''' </summary>
    Friend WithEvents _minAmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _maxAmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _minAmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _maxAmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _amountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _resetFilterButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A BarSubItem opens a list of linked child items. Clicking a child raises that child's
    ''' ItemClick, not an event on the sub item.
    ''' </summary>
    Friend WithEvents _moreMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _sortAscButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _sortDescButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _groupButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _ungroupButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _sortLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _exportExcelButtonItem As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This is a WinForms ToolStripMenuItem and raises Click. It sits outside the DevExpress bar
    ''' system that the BarSubItem and BarButtonItem fields belong to.
    ''' </summary>
    Friend WithEvents _editMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _keywordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _keywordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _balanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _balanceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _countryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _unitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _unitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _importButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _limitTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The check box and _limitTextEdit are separate controls. Whether the limit text applies
    ''' depends on code reading Checked, because the check box does not disable the text editor by
    ''' itself.
    ''' </summary>
    Friend WithEvents _limitCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A BarCheckItem flips Checked on each click and raises CheckedChanged. Setting Checked from
    ''' code also raises that event, so a handler can run when nobody clicked.
    ''' </summary>
    Friend WithEvents _optionCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _viewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _limitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _helpButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _aliasTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _aliasLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sourceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _targetTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _targetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _settingsButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _startButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pauseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _stopButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _previousButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _loadButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Like _editMenuItem, this is a WinForms ToolStripMenuItem that raises Click, not ItemClick.
    ''' </summary>
    Friend WithEvents _trayOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fileTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _filterMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _filterAllButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _filterNoneButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _filterInvertButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _regionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _regionButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _regionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _zoneButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _zoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _zoneLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sectorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _categoryLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A GroupControl is a container, so hiding or disabling _detailGroup2 applies to every editor
    ''' placed inside it.
    ''' </summary>
    Friend WithEvents _detailGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _categoryLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _firstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _secondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _secondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sectorStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectorStatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectorRegionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sectorCloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectorSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sectorDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _eighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sectorExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sectorEmailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _eighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ninthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectorFaxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sectorPhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectorPhoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _eleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _eighthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _ninthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sectorInfoButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' CheckEdit exposes Checked as a Boolean. When grayed states are allowed, its CheckState can
    ''' also be Indeterminate, which Checked alone does not report.
    ''' </summary>
    Friend WithEvents _isActiveCheck As DevExpress.XtraEditors.CheckEdit

#Region "Khai báo Biến !"

    ''' <summary>
    ''' Dim at class level is Private. ForceSync starts False and _mode starts as Nothing, which is
    ''' not the same as an empty string, until something assigns them.
    ''' </summary>
    Dim ForceSync As Boolean
    Dim _mode As String
#Region "Khai Báo Biến Đã Tách!"
    ''' <summary>
    ''' Every reference-type field from here on starts as Nothing. A List must be created before
    ''' Add, Count or For Each is used on it, or a NullReferenceException is thrown.
    ''' </summary>
    Private ParameterList As ProcessingState.ColumnLists
    ''' <summary>
    ''' Nothing until assigned. Calling a member such as Length or Trim on it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private ResultMessage As String
    ''' <summary>
    ''' _sortText and _filterText are separate strings, and neither is derived from the other.
    ''' </summary>
    Private _sortText As String
    Private _filterText As String
    ''' <summary>
    ''' Integer fields start at 0 until assigned, and 0 is also a valid row index and a valid key
    ''' value. Nothing in the type itself distinguishes "not set" from zero.
    ''' </summary>
    Private _recordId As Integer

    ''' <summary>
    ''' A DevExpress grid row handle can be negative for group rows, the new-item row or no focused
    ''' row. A value taken from a handle therefore needs a range check before it indexes a row
    ''' collection.
    ''' </summary>
    Private SelectedRowIndex As Integer

    ''' <summary>
    ''' Boolean fields start False until assigned.
    ''' </summary>
    Private _hasParentOffset As Boolean
    ''' <summary>
    ''' Holding this reference does not keep the form open. Once that form is closed and disposed,
    ''' calls on it throw ObjectDisposedException, and checking IsDisposed guards against that.
    ''' </summary>
    Private _ownerForm As Form
    ''' <summary>
    ''' This holds a reference to a grid and does not own it, so it stays valid only as long as that
    ''' grid is not disposed.
    ''' </summary>
    Private _targetGrid As GridControl
    ''' <summary>
    ''' This string is independent of _filterText, so assigning one leaves the other unchanged.
    ''' </summary>
    Private _filterText2 As String
    ''' <summary>
    ''' A ToolStripLabel is a WinForms tool strip item, distinct from the LabelControl in
    ''' _statusLabel. Its text shows only once it has been added to a ToolStrip's Items.
    ''' </summary>
    Private _statusLabel2 As ToolStripLabel
    ''' <summary>
    ''' Starts False, so a newly created form reports no pending edits until something sets this
    ''' field.
    ''' </summary>
    Private _isDirty As Boolean
    ''' <summary>
    ''' A GridView belongs to one GridControl. If the grid's MainView is replaced, this field keeps
    ''' pointing at the previous view.
    ''' </summary>
    Private _gridView As GridView
    ''' <summary>
    ''' A SearchLookUpEdit's EditValue stays Nothing until a row is chosen in its popup, and its
    ''' popup grid is separate from _gridView.
    ''' </summary>
    Private _lookupSelector As SearchLookUpEdit
    ''' <summary>
    ''' A DataRow reference stays tied to its table. Once the row is deleted or the table is
    ''' cleared, reading its fields throws.
    ''' </summary>
    Private _currentRow As DataRow
    ''' <summary>
    ''' Nothing until assigned, so Rows.Count or binding a grid to it before then fails. Binding a
    ''' grid shares this table rather than copying it, so edits made in the grid change its rows.
    ''' </summary>
    Private ResultTable As DataTable

    ''' <summary>
    ''' ParameterList, MainTableDescriptor and ChildTableDescriptor are three separate references of
    ''' one type. Filling one leaves the others Nothing, and assigning the same object to two of
    ''' them makes them share its state.
    ''' </summary>
    Private MainTableDescriptor As ProcessingState.ColumnLists

    ''' <summary>
    ''' These strings are Nothing until assigned. Passing one as a table or column name before then
    ''' makes a name-based DataTable or DataRow lookup fail.
    ''' </summary>
    Private ParentTableName As String
    Private _groupKey As String
    Private _exportFolder As String
    Private MainKeyColumn As String

    ''' <summary>
    ''' Unlike the other fields, these three are Public, so code in any assembly can replace them.
    ''' They are plain fields rather than WithEvents, so no Handles-clause handler follows a
    ''' replacement.
    ''' </summary>
    Public FirstLookupRepository As RepositoryItemLookUpEdit
    Public SecondLookupRepository As RepositoryItemLookUpEdit
    Public ThirdLookupRepository As RepositoryItemLookUpEdit


    Private ChildTableDescriptor As ProcessingState.ColumnLists

    ''' <summary>
    ''' The child key, parent key, sort and filter strings are independent of the main-table fields
    ''' above. Setting MainKeyColumn, for example, leaves ChildKeyColumn unchanged.
    ''' </summary>
    Private ChildKeyColumn As String
    Private ChildParentKey As String
    Private ChildSortColumn As String
    Private ChildFilter As String

    ''' <summary>
    ''' Nothing until assigned, like the other strings, so text searches need a Nothing check first.
    ''' </summary>
    Private SearchText As String

#End Region
#End Region



    ' Controls the code uses that no piece declares.
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit3 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' ButtonItem5, like every BarButtonItem field below, raises ItemClick and shows in a bar or
    ''' menu only through an item link.
    ''' </summary>
    Friend WithEvents ButtonItem5 As DevExpress.XtraBars.BarButtonItem
    ' The lookups the GetLookUpEdit1..3 calls read; LookupEdit1..3 already name the grid's repository items.
    ' The lookups the GetLookUpEdit1..3 calls read; LookupEdit1..3 already name the grid's repository items.
    Friend WithEvents LookUpEdit01 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit02 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit03 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' MenuContainer is a BarSubItem, so the items it shows come from its own ItemLinks.
    ''' </summary>
    Friend WithEvents MenuContainer As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ab_ctl_quantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ec_ctl_created_by As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrimaryTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpField6 As DevExpress.XtraEditors.LookUpEdit
    ' The code and business-name lookups that CodeEntryForm2 sets on this form.
    Friend WithEvents txStoreCode2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BusinnesNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpField7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A BarStaticItem displays its Caption and is commonly used for status text. Changing Caption
    ''' updates what the bar shows.
    ''' </summary>
    Friend WithEvents StatusItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpField1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpField2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpField3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpField4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpField5 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Despite its name, DataNavigator8 is declared as a TextEdit, so it offers the TextEdit
    ''' members only.
    ''' </summary>
    Friend WithEvents DataNavigator8 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' pb_ctl_photo, db_ctl_manf_doc and sb_ctl_spec_sheet are TextEdits, while pn_ctl_photo,
    ''' pn_ctl_manf_doc and pn_ctl_spec_sheet further down are PanelControls. Changing one of the
    ''' text editors does not touch the panel with the matching suffix.
    ''' </summary>
    Friend WithEvents pb_ctl_photo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents db_ctl_manf_doc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sb_ctl_spec_sheet As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' ce_ctl_showhistory is a CheckEdit and raises CheckedChanged whenever Checked changes,
    ''' including changes made from code.
    ''' </summary>
    Friend WithEvents ce_ctl_showhistory As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' bjl_ctl_format is a BarSubItem, so it groups linked items rather than running an action of
    ''' its own.
    ''' </summary>
    Friend WithEvents bjl_ctl_format As DevExpress.XtraBars.BarSubItem
    Friend WithEvents sc_ctl_lastedit_by As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrimaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bv_ctl_smartview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents hm_ctl_homesource As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' XtraTabPage2 and XtraTabPage4 are tab pages, and controls placed on them follow the page's
    ''' visibility.
    ''' </summary>
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents EntryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TextField3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBox9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBox7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBox10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextBox11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DifferenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeventhTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Despite the names, RepositoryItemLookUpEdit11 and RepositoryItemLookUpEdit4 are declared as
    ''' LookUpEdit controls, not RepositoryItemLookUpEdit. They cannot be assigned to a grid
    ''' column's ColumnEdit the way FirstLookupRepository can.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OpenEditorButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' PanelControl is a container, so setting Visible or Enabled on one of these panels applies to
    ''' everything placed inside it.
    ''' </summary>
    Friend WithEvents pn_ctl_photo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pn_ctl_manf_doc As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pn_ctl_spec_sheet As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Like the other DateEdits, dte_ctl_doc_date reports a cleared value as an EditValue of
    ''' Nothing.
    ''' </summary>
    Friend WithEvents dte_ctl_doc_date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ab_ctl_docvalid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonItem8 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Bar shows only the items linked into it, so one BarItem can appear in several bars or
    ''' menus through separate links.
    ''' </summary>
    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar
    Friend WithEvents FindButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBox4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A MemoEdit holds multi-line text, so its Text can contain line breaks that code splitting or
    ''' storing it has to handle.
    ''' </summary>
    Friend WithEvents MemoBox As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextField6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField8 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' PrimaryCheckBox, SecondCheckBox and ThirdCheckBox are independent CheckEdits, so checking
    ''' one does not clear the others.
    ''' </summary>
    Friend WithEvents PrimaryCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextField9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextField10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextField16 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' OpeningDateEdit and LastDateTextEdit are both DateEdits despite the second name, and either
    ''' can hold Nothing in EditValue.
    ''' </summary>
    Friend WithEvents OpeningDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents AccountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ResetValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' LastDateTextEdit is declared as a DateEdit, so it is read through EditValue or DateTime
    ''' rather than as plain text.
    ''' </summary>
    Friend WithEvents LastDateTextEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EighthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DirectorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CompanyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CountryEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' RepositoryItemTextEdit1 is declared as a TextEdit control, not a repository item, and the
    ''' LookUpEdit fields named RepositoryItemLookUpEdit42 to 51 below are controls in the same way.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemLookUpEdit42 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit53 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit43 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit51 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' StatusCheckEdit is a CheckEdit, separate from the StatusLookUpEdit lookup above.
    ''' </summary>
    Friend WithEvents StatusCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SnippetTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The file path editors hold plain text. Nothing in a TextEdit checks that the path exists, so
    ''' code opening the file has to expect it to be missing.
    ''' </summary>
    Friend WithEvents FilePathTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathTextEdit3 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The three phone editors are independent TextEdits, and their text carries no built-in format
    ''' check.
    ''' </summary>
    Friend WithEvents PhoneTextBox1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneTextBox2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneTextBox3 As DevExpress.XtraEditors.TextEdit
End Class
