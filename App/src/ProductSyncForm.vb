' Partial XtraForm that holds the sync form's state (output folder, file paths and lists,
' per-outcome counters, a file table) and handles its construction and disposal.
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
    ''' Starts as an empty string rather than Nothing, so it holds a non-null value before anything
    ''' assigns it.
    ''' </summary>
    Private _outputFolder As String = String.Empty

    Private _pendingFiles As String()
    Private _dataFilePath As String

    Private _fileList As New List(Of String)

    Private _lastError As String

    Private _exportedCount As Integer = 0
    Private _failedCount As Integer = 0
    Private _skippedCount As Integer = 0
    Private _retryCount As Integer = 0

    Private _fileTable As DataTable
    Private _sourcePath As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the component container only on explicit disposal and only when it exists; the
        ' base call below runs in both cases.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
