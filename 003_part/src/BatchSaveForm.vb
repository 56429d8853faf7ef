Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.Model.History
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.DragDrop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchSaveForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses. Reassigning a field
    ''' moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _detailsPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _reportPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _queryMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _countLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _footerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _resultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _resultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _pathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _pathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _progressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _progressCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _modeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _exitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _formatRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents _autoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _dataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _targetLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _includeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _startTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _startDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _startTimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _overwriteCheck As DevExpress.XtraEditors.CheckEdit

#Region " Declarations "

    Private _launchArgument As String
    Private _selectedFiles() As String
    Private _fileNames() As String
    Private _resultCount As Integer
    Private _currentFile As String
    Private _queryText As String
    ''' <summary>
    ''' Created with the form, so these lists are never Nothing unless they are reassigned.
    ''' </summary>
    Private _codeParts As New List(Of String)
    Private _isRunning As Boolean
    Private _isCancelled As Boolean
    Private _isLoaded As Boolean
    Private _outputFolder As String
    Private _fileExtension As String
    Private _savedCount As Integer

    Private _rowNumber As Integer

    Private _draggedRows As New List(Of Integer)
    Private _dragSourceGrid As String = String.Empty
    Private _resultRows As New List(Of String)

#End Region

    Public Sub New(Optional ByVal argument As String = "")
        InitializeComponent()

        ' Stored only after InitializeComponent has run. When the form is opened without an
        ' argument, this holds an empty string rather than Nothing.
        Me._launchArgument = argument
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose the designer container on an explicit Dispose call. On the finalizer path
        ' (disposing False) other managed objects may already be gone. The container stays Nothing
        ' when the designer created no components, which is why it is checked first.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Always reached, whether or not the container existed, so the base form releases its own
        ' handles.
        MyBase.Dispose(disposing)
    End Sub
End Class
