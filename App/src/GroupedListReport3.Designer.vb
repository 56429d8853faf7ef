<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class GroupedListReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DetailSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginSection As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginSection As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderSection As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterSection As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents MainTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents MainTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents MainCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MainCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MainCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MainCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MainCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MainCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents NestedTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterSection As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents GroupPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents HeaderInfoLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportParameter3 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportParameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SidePanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeaderSection As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderSection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ReportSumLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportSumLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterSection As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRule2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRule1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _pageHeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupHeaderSection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupFooterSection As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents ThirdGroupHeaderSection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ThirdGroupFooterSection As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents ThirdGroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdGroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdGroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdGroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdGroupLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupRule2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ThirdGroupLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdGroupLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportParameter2 As DevExpress.XtraReports.Parameters.Parameter
End Class
