Partial Public NotInheritable Class DesignedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents Label01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ContentPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents Label02 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label04 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label06 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label07 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label08 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label09 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label102 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LogoPicture As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents Label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label142 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label152 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label182 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label192 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label173 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label174 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label176 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label178 As DevExpress.XtraReports.UI.XRLabel

End Class
