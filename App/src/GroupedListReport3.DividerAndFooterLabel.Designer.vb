Partial NotInheritable Public Class GroupedListReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents DividerLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FooterLabel3 As DevExpress.XtraReports.UI.XRLabel
End Class
