' Declares a DevExpress form that shows grid data, with toolbar buttons, a context menu item, a
' set of lookup editor repositories and lists of keys, lookup values and pending changes. The
' constructor builds the designer controls first. It then stores the caller's focus value, default
' value and optional external lookup editors, and shows or hides the filter and group toolbar
' items. The other partial members share these fields. IsModified is a public flag that starts
' False and that callers can read.
Imports DevExpress.XtraGrid.Columns

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SortButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _itemButtonNineteenth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FooterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _itemButtonTwentieth As DevExpress.XtraBars.BarButtonItem

    Private _lookUpEditor As DevExpress.XtraEditors.LookUpEdit
    Private _recordKey As String = CallerVerifier.GetString2(-1144025244)
    Private _filter As ProcessingState.ColumnLists = Nothing
    Private _keyColumns As New List(Of String)
    Private _initialFocusValue As String
    Private _defaultValue As String
    Private _cacheFilePath As String
    Private _dataSourceText As String
    Private _cacheFolderPath As String
    Private _auxiliaryText As String
    Private _lookupValues As New List(Of String)
    Private _secondaryLookupValues As New List(Of String)
    Private _pendingChanges As New List(Of String)
    Private _firstLookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _repositoryLookUpFirst As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _repositoryLookUpSecond As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _fourthLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _fifthLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _repositoryLookUpFifth As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _repositoryLookUpSixth As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _eighthLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _ninthLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _repositoryLookUpTenth As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _eleventhLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _repositoryLookUpEleventh As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _textRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _internalFlag As Boolean = False
    Public IsModified As Boolean = False

    ''' <summary>
    ''' Every parameter is optional. Calling New() with no arguments gives focus value "Id" and
    ''' default value "-1", keeps the designer's caption and leaves both the filter and group items
    ''' visible.
    ''' </summary>
    Public Sub New(Optional focusValue As String = "Id", Optional caption As String = "", Optional defaultValue As String = "-1", Optional showFilter As Boolean = True, Optional showGroup As Boolean = True, Optional extraOption As Boolean = True, Optional lookUpEditor As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        _initialFocusValue = focusValue
        ' An empty caption keeps the Text set by the designer. For example, "" leaves the title
        ' unchanged, while "Orders" replaces it.
        If caption.Length > 0 Then Text = caption
        ' Either lookup argument may be Nothing. Both are stored as given, with no check here.
        _lookUpEditor = lookUpEditor
        _firstLookUpRepository = repositoryLookUp
        _defaultValue = defaultValue
        ' Never removes the item from the bar rather than disabling it. A True flag forces it back
        ' to Always even if the designer hid it.
        If showFilter Then FilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showGroup Then GroupCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else GroupCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer added no components, and this test prevents
        ' calling Dispose on Nothing. They are released only on the explicit disposal path, when
        ' disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, so its handle and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
