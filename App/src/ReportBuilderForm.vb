' Sets up a form that holds its working state in fields (data tables, counters, query text, a
' field separator and an error log), builds its controls in the constructor and releases its
' component container on disposal.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ReportBuilderForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declare"
    Dim _components As System.ComponentModel.IContainer

    Dim _pendingCount As Integer
    Dim _baselineCount As Integer

    Dim HeaderTable As DataTable
    Dim HeaderDetailTable As DataTable
    Dim CheckedPartTable As DataTable
    Dim PartKeyTable As DataTable
    Dim PartDetailTable As DataTable
    Dim DetailLookup As DataTable
    Dim CodeLookup As DataTable
    Dim _dataLogs As DataTable
    Dim _dataItems As DataTable
    Dim ExtraDetailTable As DataTable
    Dim AltPartTable As DataTable
    Dim AltKeyTable As DataTable
    Dim AltDetailTable As DataTable
    Dim AltSummaryTable As DataTable
    Dim _dataDetails As DataTable
    Dim _dataTotals As DataTable
    Dim AltExtraTable As DataTable
    Dim QueryText As String
    ''' <summary>
    ''' The field initializer resolves this value once per instance, before the constructor body
    ''' runs.
    ''' </summary>
    Dim FieldSeparator As String = CallerVerifier.GetString2(-1144074046)
    Dim ErrorLog As String = String.Empty
    Dim _selectedItem As Object
    Dim _lastPath As String
#End Region

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so every DataTable field is still Nothing
    ''' after construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and only when it is not Nothing.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base disposal always runs, after the container is released.
        MyBase.Dispose(disposing)
    End Sub
End Class
