''' <summary>
''' The listing that ReportSelectionForm previews. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data.
''' </summary>
Public NotInheritable Class ListingReport10
    Inherits DevExpress.XtraReports.UI.XtraReport
End Class
