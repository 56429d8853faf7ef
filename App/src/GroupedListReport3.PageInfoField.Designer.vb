Partial Public Class GroupedListReport3

    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
