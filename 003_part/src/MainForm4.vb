Imports DevExpress.XtraGrid.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class MainForm4
    Inherits DevExpress.XtraEditors.XtraForm

    '為 Windows Form 設計工具的必要項

    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _refreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _showHiddenCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _showTotalsCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _toolBar As DevExpress.XtraBars.Bar
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _autoFitCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _optionsBar As DevExpress.XtraBars.Bar
    Friend WithEvents _clearFilterButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _groupPanelCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _searchButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _comboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents _viewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _zebraStripeCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _settingsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _moveUpButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _moveDownButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _showFooterCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _wrapTextCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _contextTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _recordCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _selectionInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _contextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _contextSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _contextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _printButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _actionBar As DevExpress.XtraBars.Bar
    Friend WithEvents _addRowButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _editRowButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _duplicateRowButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _undoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _contextUndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextRedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _separatorFour As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _contextSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextDeselectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextCopyCellMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextCutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextPropertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorFive As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _contextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _exportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _exportPdfButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exportExcelButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exportCsvButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exportHtmlButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exportTextButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exportImageButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _deleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _addItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _editItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _copyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _firstPageButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lastPageButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _previousPageButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _nextPageButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _printPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _helpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _contextZoomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorSix As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _imageEditor As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents _imageEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _previewEditor As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents _previewCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _contextPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextThumbnailMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private ksgs As String
    Private _caption As String
    Private CheckedRowCount As Integer
    Public xGrids As Boolean = False
    Private sbjDesigns As String

    ''' <summary>
    ''' All parameters are optional. A caller passing none gets every listed item visible,
    ''' multi-select on and row selection.
    ''' </summary>
    Sub New(Optional ByVal lx As Integer = 1024, Optional ByVal cws As Integer = 728, Optional ByVal kpyssTy_sj As String = "", Optional ByVal ketsoptions_sj As String = "", Optional ByVal showFilter As Boolean = True, Optional ByVal showprint As Boolean = True, Optional ByVal ShowAutofmr As Boolean = True, Optional ByVal showcopy As Boolean = True, Optional ByVal Searchshow As Boolean = True, Optional ByVal showExport As Boolean = True, Optional ByVal ShowReset As Boolean = True, Optional ByVal showSet As Boolean = True, Optional ByVal ishome As Boolean = True, Optional ByVal sbjDesign_sj As String = "")
        InitializeComponent()
        sbjDesigns = sbjDesign_sj
        ' An explicit Nothing from the caller overrides the optional default. It is turned into an
        ' empty string so later code never meets a null design value.
        If sbjDesigns Is Nothing Then sbjDesigns = String.Empty

        ' The settings key is a fixed prefix, then the database provider, then a suffix that
        ' differs between local and server mode. Settings saved in one mode are therefore never
        ' read back in the other, and each provider gets its own key as well.
        If DataAccess.IsLocalMode Then
            ksgs = CallerVerifier.GetString2(-1143144090) + MainMenuHelper.DatabaseProvider + CallerVerifier.GetString2(-1143143489)
        Else
            ksgs = CallerVerifier.GetString2(-1143144090) + MainMenuHelper.DatabaseProvider + CallerVerifier.GetString2(-1143141749)
        End If
        ' The caption is only stored here. Nothing in this constructor applies it to the window.
        _caption = kpyssTy_sj
        ' Each show flag sets the visibility of exactly one bar item, through the same
        ' Boolean-to-visibility mapping. The flag-to-item pairs are fixed here, so reordering the
        ' parameters changes which item each caller hides.
        Me.FilterItem.Visibility = GridHelper.BoolToIndex(showFilter)
        Me.FirstCheckItem.Visibility = GridHelper.BoolToIndex(showprint)
        Me.FourthCheckItem.Visibility = GridHelper.BoolToIndex(ShowAutofmr)
        Me.SecondCheckItem.Visibility = GridHelper.BoolToIndex(showcopy)
        Me.SearchItem.Visibility = GridHelper.BoolToIndex(Searchshow)
        Me.SixthCheckItem.Visibility = GridHelper.BoolToIndex(showExport)
        Me.FifthCheckItem.Visibility = GridHelper.BoolToIndex(ShowReset)
        ' showSet alone decides whether more than one row or cell can be selected at once.
        Me.MainGridView.OptionsSelection.MultiSelect = showSet
        ' MultiSelectMode only takes effect when MultiSelect is True. With showSet False, ishome
        ' changes nothing the user can see. True selects whole rows; False selects single cells.
        If ishome Then
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If

    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing when the designer added no components. Contained components
        ' are released only on an explicit Dispose, not when the finalizer runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class must still run in both cases so the form's own handle and child controls
        ' are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
