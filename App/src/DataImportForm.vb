' Declares the designer half of a DevExpress import form: its controls and the private state the
' import works with, including column and table mappings, link key lists, an OLE DB connection and
' command, and timing values. The constructor builds the controls, and Dispose releases the
' designer's component container before the base form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataImportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents groupPanel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents browseDialog As OpenFileDialog
    Friend WithEvents HelpButton2 As DevExpress.XtraEditors.SimpleButton
    ' The two options the import reads that no piece declares.
    Friend WithEvents IncludeAllCheck As New DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UpdateCheck As New DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' The three marker strings are fetched through CallerVerifier.GetString2 by field
    ''' initializers, so they are set before the constructor body calls InitializeComponent.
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
    ''' Connection and Command exist from construction; Transaction stays Nothing until some code
    ''' assigns it.
    ''' </summary>
    Dim Connection As New OleDbConnection, Command As New OleDbCommand, Transaction As OleDbTransaction, StartTime As Date, ElapsedTime As TimeSpan

    Dim ElapsedText As String
    Dim LeftValueValid As Boolean
    Dim RightValueValid As Boolean
    Dim NumericSuffix As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component was added, and disposing is False on
        ' the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
