Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataImportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers use Handles clauses; assigning a new control to one of these fields
    ''' detaches the handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents groupPanel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sourcePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _browseSourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents browseDialog As OpenFileDialog
    Friend WithEvents _targetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _targetPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _browseTargetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sheetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sheetNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sheetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _dataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _headerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _runButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _skipEmptyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _trimValuesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _progressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _selectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _toolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _topBar As DevExpress.XtraBars.Bar
    Friend WithEvents _menuBar As DevExpress.XtraBars.Bar
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _statusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents saveButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _overwriteCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _waitPanel As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents _openItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _importItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _clearItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _helpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _runButton2 As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' These three strings are fetched when the form is constructed, before InitializeComponent
    ''' runs, so an exception from GetString2 stops the form from being created.
    ''' </summary>
    Dim _selectedTable As ExportOptions, _importOptions As ColumnGroup, ImportRows As New List(Of ExportOptions), AssignmentOperator As String = CallerVerifier.GetString2(-1142523176), IgnoredColumnMarker As String = CallerVerifier.GetString2(-1142523178), ExcludedSuffix As String = CallerVerifier.GetString2(-1142523229)
    Dim IncludeAll As Boolean
    Dim ResultGridView As GridView
    Dim CurrentTable As ColumnMapping
    Dim SchemaTables As New List(Of ColumnMapping), SourceTables As New List(Of ColumnMapping), TableNames As New List(Of String), PendingColumnNames As New List(Of String)
    Dim ImportedTables As New List(Of DataTable), AllTables As New List(Of DataTable)
    Dim LinkKeys As New List(Of String), CombinedKeys As New List(Of String), LinkSources As New List(Of String), LinkTargets As New List(Of String), LinkColumns As New List(Of String)
    Dim ForeignAliases As New List(Of String), _connectionString As String

    ''' <summary>
    ''' One connection and one command are kept for the form's lifetime; Transaction stays Nothing
    ''' until one is begun.
    ''' </summary>
    Dim Connection As New OleDbConnection, Command As New OleDbCommand, Transaction As OleDbTransaction, StartTime As Date, ElapsedTime As TimeSpan

    Dim ElapsedText As String
    ''' <summary>
    ''' Both flags start as False and StartTime as Date.MinValue until the code assigns them.
    ''' </summary>
    Dim LeftValueValid As Boolean
    Dim RightValueValid As Boolean
    Dim NumericSuffix As String

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent creates the controls, so no
    ''' control event fires before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' must not be touched, so components is released only on an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must run in both cases to release its own resources and window handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
