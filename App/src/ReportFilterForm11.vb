' A DevExpress XtraForm for filtering and viewing report data, declared as a designer-generated
' partial class, so the layout that creates and places these controls lives in another part of the
' same class. The WithEvents fields hold the form's grids, tree, tab page, date and checked-combo
' filters, buttons, bar items and context-menu items, and the Dim fields hold the current report,
' category and detail tables, the focused cell, filter strings and two open data readers. The
' constructor runs InitializeComponent. Dispose releases the components container on explicit
' disposal and then passes control to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ReportFilterForm11
    Inherits DevExpress.XtraEditors.XtraForm

    'Является обязательной для конструктора форм Windows Forms

    Private WithEvents MainSplitter As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' Declaring controls WithEvents lets methods in any part of this partial class attach handlers
    ''' with a Handles clause. Reassigning one of these fields moves those handlers onto the new
    ''' object.
    ''' </summary>
    Private WithEvents ImageIcons As ImageList
    ''' <summary>
    ''' A GridView is a view of the data shown by a GridControl, so ResultGridView and ResultGrid
    ''' are separate objects. Handlers on the view receive focus and cell events, and handlers on
    ''' the control receive control-level events.
    ''' </summary>
    Private WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents ResultGrid As DevExpress.XtraGrid.GridControl
    Private WithEvents DetailTabs As DevExpress.XtraTab.XtraTabControl
    Private WithEvents DetailTabPage As DevExpress.XtraTab.XtraTabPage
    Private WithEvents FolderTree As TreeView
    Private WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents FilterGroupLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents CategoryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents IncludeArchivedCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' ClearButton is a BarButtonItem, not a SimpleButton, so a Handles clause for it must use
    ''' ItemClick rather than Click. The same applies to every XtraBars item below.
    ''' </summary>
    Private WithEvents ClearButton As DevExpress.XtraBars.BarButtonItem
    Private WithEvents StartDateCaption As Label
    Private WithEvents EndDateCaption As Label
    Private WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Private WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Private WithEvents SummaryGrid As DevExpress.XtraGrid.GridControl
    Private WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents SummaryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents SummaryComboCaption As DevExpress.XtraEditors.LabelControl
    Private WithEvents RegionCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents RegionCaption As DevExpress.XtraEditors.LabelControl
    Private WithEvents StatusCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ApplyButton As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents GridContextMenu As ContextMenuStrip
    Private WithEvents CopyMenuItem As ToolStripMenuItem
    Private WithEvents GridMenuSeparator As ToolStripSeparator
    ''' <summary>
    ''' A BarEditItem has no editor of its own and shows its EditValue through a RepositoryItem. The
    ''' repository fields declared beside these items, such as PeriodRepository and
    ''' ProgressRepository, are of that kind.
    ''' </summary>
    Private WithEvents ZoomEditItem As DevExpress.XtraBars.BarEditItem
    Private WithEvents CustomerLookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents PeriodEditItem As DevExpress.XtraBars.BarEditItem
    Private WithEvents PeriodRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private WithEvents FormatEditItem As DevExpress.XtraBars.BarEditItem
    Private WithEvents FormatRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private WithEvents ExportMenuItem As ToolStripMenuItem
    Private WithEvents ProgressEditItem As DevExpress.XtraBars.BarEditItem
    Private WithEvents ProgressRepository As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Private WithEvents ShowTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents SelectAllMenuItem As ToolStripMenuItem
    Private WithEvents SelectSeparator As ToolStripSeparator
    Private WithEvents ClearSelectionMenuItem As ToolStripMenuItem
    Private WithEvents InvertSelectionMenuItem As ToolStripMenuItem
    Private WithEvents InvertSeparator As ToolStripSeparator
    Private WithEvents SortAscMenuItem As ToolStripMenuItem
    Private WithEvents SortDescMenuItem As ToolStripMenuItem
    Private WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents FilterMenuItem As ToolStripMenuItem
    Private WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents ExcelButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents PdfButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents ColumnCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents ColumnsButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents ColumnsCaption As DevExpress.XtraEditors.LabelControl
    Private WithEvents CustomerCaption As DevExpress.XtraEditors.LabelControl
    Private WithEvents CustomerCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents OpenMenuItem As ToolStripMenuItem
    Private WithEvents RenameMenuItem As ToolStripMenuItem
    Private WithEvents DeleteMenuItem As ToolStripMenuItem
    Private WithEvents ViewDropDown As DevExpress.XtraEditors.DropDownButton
    Private WithEvents ViewPopupMenu As DevExpress.XtraBars.PopupMenu
    Private WithEvents FirstPageItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents PreviousPageItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents NextPageItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents LastPageItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ExportDropDown As DevExpress.XtraEditors.DropDownButton
    Private WithEvents ExportPopupMenu As DevExpress.XtraBars.PopupMenu
    Private WithEvents PdfItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ExcelItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents CsvItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents HtmlItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents MailItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BackupItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ArchiveItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents AboutItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents SettingsItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents LogoutItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ExitItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ProjectLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level declares private instance fields. None of this state is read or written
    ''' in the code here, so its meaning comes from the methods that assign it.
    ''' </summary>
    Dim _reportContext As ReportFilter
    Dim _fiscalPeriod As PaymentGateway2.AccountingSummary
    Dim _categoryTable As DataTable
    Dim _detailTable As DataTable
    Dim _fieldTable As DataTable
    Dim _focusedDisplayText As String
    Dim _focusedColumnKey As String
    ''' <summary>
    ''' _focusedPeriod and _focusedItemId start at 0, and the focus strings above start as Nothing
    ''' until something assigns them.
    ''' </summary>
    Dim _focusedPeriod As Integer
    Dim _focusedItemId As Integer
    Dim _categoryFilter As String
    Dim _branchFilter As String
    Dim _tagValue As String
    Dim _extraFilter As String
    Dim _departmentFilter As String
    Dim _categoryFilter2 As String
    Dim _filterExpression As String
    Dim _searchText As String
    Dim _currentFolderKey As String
    Dim _reportTitle As String
    Dim _dateFromLabel As String
    Dim _dateToLabel As String
    ''' <summary>
    ''' A SqlDataReader keeps its connection busy until it is closed. Dispose here does not close
    ''' these readers, so the code that assigns them must close them.
    ''' </summary>
    Dim _primaryReader As SqlClient.SqlDataReader
    Dim _secondaryReader As SqlClient.SqlDataReader
    Dim _rootNode As TreeNode
    Dim _folderNode As TreeNode
    Dim _selectedNode As TreeNode
    Dim _columnEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' The array is Nothing until assigned, so code that reads its Length must check for that
    ''' first.
    ''' </summary>
    Dim _selectedKeys() As String
    ''' <summary>
    ''' Both counters are explicitly set to 0, which is also the Integer default.
    ''' </summary>
    Dim _loadCount As Integer = 0
    Dim _checkedItemCount As Integer = 0
    ''' <summary>
    ''' A Short ranges from -32768 to 32767, so a count above 32767 overflows it.
    ''' </summary>
    Dim _selectedCount As Short
    Dim _sqlQuery As String
    Dim _footerText As String
    ''' <summary>
    ''' The Decimal total starts at 0D and is not reset by any code shown here.
    ''' </summary>
    Dim _columnTotal As Decimal
    Dim _rowIndex As Integer
    Dim _columnIndex As Integer
    Dim _columnName As String
    Dim _columnCaption As String

    ''' <summary>
    ''' InitializeComponent must run before any code reads the control fields, because until it runs
    ''' they are all Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, so the managed container is
        ' released then and skipped during finalization. The Nothing check keeps the call from
        ' throwing when the field was never set.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call always runs on both paths, so the form and its child controls release
        ' their handles whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
