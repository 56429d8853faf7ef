''' <summary>
''' The grouped report that RecordSelectionForm previews. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data.
''' </summary>
Public NotInheritable Class GroupedReport
    Inherits DevExpress.XtraReports.UI.XtraReport
End Class
