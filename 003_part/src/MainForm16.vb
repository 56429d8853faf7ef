<CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class MainForm16
    Inherits DevExpress.XtraEditors.XtraForm
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields. Assigning a new control to one of
    ''' them moves its handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Private WithEvents _logoPicture As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Private WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _titleLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Private WithEvents _itemsGrid As DevExpress.XtraGrid.GridControl
    Private WithEvents _itemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _searchText As DevExpress.XtraEditors.TextEdit
    Private WithEvents _searchLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _filterLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _filterButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _filterEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _typeLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _groupInfoLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _ownerLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _ownerLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Private WithEvents _progressLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Private WithEvents _copyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _pasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _gridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Private WithEvents _importButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _exportButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _logTabPage As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _logGrid As DevExpress.XtraGrid.GridControl
    Private WithEvents _logGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _logDetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _clearLogButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _fileLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _filePathText As DevExpress.XtraEditors.TextEdit
    Private WithEvents _filePathLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents _headerCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _selectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _formatCombo As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents _formatLabel As System.Windows.Forms.Label
    Private WithEvents _dateLabel As System.Windows.Forms.Label
    Private WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Private WithEvents _endDateEdit As DevExpress.XtraEditors.DateEdit
    Private WithEvents _openMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _menuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents _editMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _addMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _copyRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _helpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _filterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _overwriteCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _sendButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _detailsCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _outputTabPage As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _outputMemo As DevExpress.XtraEditors.MemoEdit
    Private WithEvents _copyOutputButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _undoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _redoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _cutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _printMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _previewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _menuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents _exportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _refreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _browseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _menuSeparator3 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Both arguments default to an empty string, so a bare New() leaves the search and filter
    ''' boxes blank rather than null.
    ''' </summary>
    Public Sub New(Optional title As String = "", Optional caption As String = "")
        ' The DataSet is created before InitializeComponent so it already exists while the
        ' designer code runs and is never Nothing once the constructor returns.
        _dataSet = New DataSet
        InitializeComponent()
        _titleText = title
        ' This assignment comes after InitializeComponent, so it overrides any text set in the
        ' designer. An empty title still clears the box.
        SearchTextBox.Text = _titleText
        ' The box and its caption are forced visible here, whatever the designer sets and even
        ' when the title is empty.
        SearchTextBox.Visible = True
        SearchCaptionLabel.Visible = True

        _captionText = caption
        ' The caption shows in the filter box, not a label. Like the title, it replaces any
        ' designer text.
        FilterTextBox.Text = _captionText
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' components is Nothing when the designer added no container components. When disposing is
        ' False (the finalizer path), other managed objects must not be touched, so only the base
        ' class is called.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private _dataSet As DataSet
    ''' <summary>
    ''' This copy of the constructor argument does not follow later user edits to the search box.
    ''' </summary>
    Private _titleText As String
    Private _captionText As String
End Class
