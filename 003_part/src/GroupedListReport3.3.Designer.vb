Partial Public Class GroupedListReport3

    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents _pageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
