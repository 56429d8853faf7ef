<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class GroupedDetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        ' Visual Basic requires the base constructor call to be the first statement. The base
        ' report therefore exists before InitializeComponent runs.
        MyBase.New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path the container
        ' is left alone, because the managed objects it holds may already have been finalized.
        ' AndAlso short-circuits, so a container that was never created is skipped rather than
        ' dereferenced.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, whether or not the container was released, so the
        ' report's own resources are always freed. It comes last so that the components are
        ' released while the base object is still intact.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'Private declarations
End Class
