' Designer part of an XtraReport: construction runs InitializeComponent, and Dispose frees the
' component container before the base report.
Imports DevExpress.XtraReports.UI

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class GroupedTableReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private _components As System.ComponentModel.IContainer
    Friend WithEvents TotalsTable As DevExpress.XtraReports.UI.XRTable

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped when called with disposing False or when no container was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
