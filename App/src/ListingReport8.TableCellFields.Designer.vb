Partial Public NotInheritable Class ListingReport8
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents RowOneCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellThree As DevExpress.XtraReports.UI.XRTableCell
End Class
