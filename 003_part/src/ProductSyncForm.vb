#Region "Usings"
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Drawing.Text
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
#End Region


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ProductSyncForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field attaches its Handles-clause handlers when it is assigned, so none of
    ''' these handlers run while the field is still Nothing.
    ''' </summary>
    Private WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Private WithEvents _startButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _selectAllCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _itemsGrid As DevExpress.XtraGrid.GridControl
    Private WithEvents _itemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _moveUpButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _moveDownButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _gridContextMenu As ContextMenuStrip
    Private WithEvents _selectAllMenuItem As ToolStripMenuItem
    Private WithEvents _menuSeparator As ToolStripSeparator
    Private WithEvents _copyMenuItem As ToolStripMenuItem
    Private WithEvents _removeMenuItem As ToolStripMenuItem
    Private WithEvents _optionsTabs As DevExpress.XtraTab.XtraTabControl
    Private WithEvents _generalTab As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _advancedTab As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _overwriteCheck As DevExpress.XtraEditors.CheckEdit

    Private WithEvents _outputPathEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _outputPathLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _prefixEdit As DevExpress.XtraEditors.TextEdit

    Private WithEvents _prefixLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _suffixEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _suffixLabel As DevExpress.XtraEditors.LabelControl

    Private WithEvents _includeSubfoldersCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _addButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _editButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _deleteButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _compressCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _exportButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _previewButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _verifyCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _chooseFolderButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _filterLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _sortGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _sortButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _ascendingCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _hiddenCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _readOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _archiveCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _notesLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _notesEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _logCheck As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _additionalButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Starts empty, not Nothing, so string calls on it work before a folder is chosen.
    ''' </summary>
    Private _outputFolder As String = String.Empty

    ''' <summary>
    ''' Nothing until assigned; readers must check for Nothing before indexing.
    ''' </summary>
    Private _pendingFiles As String()
    Private _dataFilePath As String

    ''' <summary>
    ''' Created with the form, so it starts empty rather than Nothing.
    ''' </summary>
    Private _fileList As New List(Of String)

    Private _lastError As String

    ''' <summary>
    ''' These Integer counters start at zero for each new form. An Integer add past 2,147,483,647
    ''' throws OverflowException here unless integer overflow checks are turned off.
    ''' </summary>
    Private _exportedCount As Integer = 0
    Private _failedCount As Integer = 0
    Private _skippedCount As Integer = 0
    Private _retryCount As Integer = 0

    Private _fileTable As DataTable
    Private _sourcePath As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger steps over this member instead of stopping in it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose the container only when called with disposing True; on the finalizer path other
        ' managed objects may already be finalized. AndAlso skips the call when no container was
        ' ever created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Always run the base Dispose, even when _components is Nothing, so the form's own handle
        ' and child controls are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
