''' <summary>
''' The price list that GridForm7 previews. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data and holds the parameters they set.
''' </summary>
Public NotInheritable Class PriceListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "pFromDate", .Visible = False})
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "pToDate", .Visible = False})
    End Sub
End Class
