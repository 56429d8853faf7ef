''' <summary>
''' The detail report that ReportParametersForm3 previews. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data and holds the parameters they set.
''' </summary>
Public NotInheritable Class DetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "DAT1", .Visible = False})
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "DAT2", .Visible = False})
    End Sub
End Class
