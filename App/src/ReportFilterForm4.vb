' A DevExpress form whose shown code sets up designer controls in its constructor, frees the
' designer component container on disposal, and declares unfilled fields: paired left/right
' DataTables, index and count integers, and several strings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call and only when the designer
        ' created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Dim _currentIndex As Integer
    Dim _totalCount As Integer
    Dim LeftHeaderTable As DataTable
    Dim LeftDetailTable As DataTable
    Dim LeftItemTable As DataTable
    Dim LeftSummaryTable As DataTable
    Dim LeftTotalTable As DataTable
    Dim LeftAccountTable As DataTable
    Dim LeftBalanceTable As DataTable
    Dim LeftContactTable As DataTable
    Dim RightHeaderTable As DataTable
    Dim RightDetailTable As DataTable
    Dim RightItemTable As DataTable
    Dim RightSummaryTable As DataTable
    Dim RightAccountTable As DataTable
    Dim RightBalanceTable As DataTable
    Dim RightContactTable As DataTable
    Dim _currentFileName As String
    ''' <summary>
    ''' Field initializers run before the constructor body, so this value is set before
    ''' InitializeComponent.
    ''' </summary>
    Dim _fallbackTitle As String = CallerVerifier.GetString2(-1144074046)
    Dim _defaultFilter As String = String.Empty
    Dim _lastValue As Object
    Dim _reportCode As String

    ''' <summary>
    ''' After construction, the tables and the other fields without initializers are still Nothing.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub
End Class
