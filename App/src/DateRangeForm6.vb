' Partial declaration of a date-range form that releases its designer component container on
' disposal and holds shared state for its other parts: page counters, many data tables, and query,
' caption, error-log and filter strings. The constructor sets the caption and error log before
' building the controls.
Imports DevExpress.Spreadsheet
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Security.Cryptography
Imports System.Web
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DateRangeForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and only if the container was ever
        ' created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base form is disposed in every case, including finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    Private _currentPage, _pageCount As Integer
    Private GroupOneMainTable, GroupOneDetailTable, GroupOneExtraTable, GroupOneItemTable, GroupOneLinkTable, _employeeTable, GroupOneOtherTable, GroupOneRemarkTable, GroupTwoMainTable, GroupTwoDetailTable, GroupTwoExtraTable, GroupTwoItemTable, _summaryTable, _detailTable, GroupTwoRemarkTable As DataTable
    Private _currentQuery, _captionText, _errorLog, _lastFilter As String

    Sub New()
        ' Both strings are assigned before InitializeComponent runs.
        _captionText = CallerVerifier.GetString2(-1144028248)
        _errorLog = String.Empty
        InitializeComponent()
    End Sub

End Class
