Partial Public NotInheritable Class GroupedListReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents GroupFooter2Table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupFooter2Table2Row2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportParameter2 As DevExpress.XtraReports.Parameters.Parameter
End Class
