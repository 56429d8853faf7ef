Partial Public NotInheritable Class BandedReport
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
