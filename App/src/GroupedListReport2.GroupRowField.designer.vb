Partial Public NotInheritable Class GroupedListReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "اعلان متغیرهای سراسری"
    Friend WithEvents GroupRow6 As DevExpress.XtraReports.UI.XRTableRow
#End Region

End Class
