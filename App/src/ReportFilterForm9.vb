' A DevExpress form whose constructor fills in the title from a lookup call and sets an empty
' error text before building its controls, and whose Dispose releases the form's component
' container.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Public NotInheritable Class ReportFilterForm9
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer

    Dim _currentPage As Integer
    Dim _baselineCount As Integer
    Private _dataTableCache1 As DataTable
    Private _dataTableCache2 As DataTable
    Private _dataTableCache3 As DataTable
    Private _dataTableCache4 As DataTable
    Private _dataTableCache5 As DataTable
    Private _dataTableCache6 As DataTable
    Private _dataTableCache7 As DataTable
    Private _dataTableCache8 As DataTable
    Private _dataTableCache9 As DataTable
    Private _dataTableCache10 As DataTable
    Private _dataTableCache11 As DataTable
    Private _dataTableCache12 As DataTable
    Private _dataTableCache13 As DataTable
    Private _dataTableCache14 As DataTable
    Private _dataTableCache15 As DataTable
    Private _dataTableCache16 As DataTable
    Private _dataTableCache17 As DataTable

    Private _exportPath As String
    Private _formTitle As String
    Private _errorText As String
    Private _lastQuery As String

    Public Sub New()
        ' The title is assigned before InitializeComponent runs, so it is already set during
        ' control setup.
        Me._formTitle = CallerVerifier.GetString2(-1144118488)
        ' The error text starts as an empty string rather than Nothing.
        Me._errorText = String.Empty

        InitializeComponent()
    End Sub

    <DebuggerNonUserCode>
    Protected Overloads Overrides Sub Dispose(ByVal flag As Boolean)
        ' The container is released only on an explicit dispose (flag True), and only if it was
        ' created.
        If (flag AndAlso Me._components IsNot Nothing) Then
            Me._components.Dispose()
        End If

        ' Base cleanup runs on every call, whatever the flag.
        MyBase.Dispose(flag)
    End Sub
End Class
