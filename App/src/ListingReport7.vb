''' <summary>
''' The listing that ReportFilterForm2 and ReportParametersForm2 preview. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data and holds the parameters they set.
''' </summary>
Public NotInheritable Class ListingReport7
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "par_Data_Da", .Visible = False})
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "par_Data_A", .Visible = False})
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "ParDaOdiern", .Visible = False})
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "ParImport", .Visible = False})
    End Sub
End Class
