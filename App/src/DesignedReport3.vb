' Report class whose constructor builds its layout through InitializeComponent and whose Dispose
' frees the component container before base cleanup.
Imports DevExpress.XtraReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DesignedReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Report Designer 
    Private _components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from finalization, and is
        ' skipped when Nothing.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
