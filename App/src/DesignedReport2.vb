' Partial report class whose constructor runs InitializeComponent and whose Dispose releases the
' _components container before the base report cleans up.
Partial Public NotInheritable Class DesignedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requis par le Concepteur de rapports

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on explicit disposal, never from a finalizer, and
        ' skipped when the container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
