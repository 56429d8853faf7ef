Imports DevExpress.XtraReports.UI

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class GroupedTableReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Holds the components added at design time and is disposed along with the report. Dispose
    ''' allows it to be Nothing, so nothing here may assume it was created.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses, and assigning a new object to one of
    ''' these fields moves those handlers to it. Friend exposes every control to the rest of the
    ''' assembly, so renaming a field breaks outside callers as well as this partial class.
    ''' </summary>
    Friend WithEvents _detailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportSummaryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _controlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _parameterOne As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _parameterTwo As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _footnoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryPanelLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryPanelLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryPanelLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryPanelLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _headerSeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupTitleLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _secondGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupHeaderSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _thirdGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SecondGroupFirstRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondGroupFirstRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupFirstRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupFirstRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupFirstRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupSecondRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondGroupSecondRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupSecondRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupSecondRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupSecondRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupThirdRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondGroupThirdRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupThirdRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupThirdRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupThirdRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooterBandTwo As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FooterFirstRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterFirstRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterFirstRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterFirstRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterFirstRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterSecondRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterSecondRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterSecondRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterSecondRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterSecondRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterThirdRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterThirdRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterThirdRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterThirdRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterThirdRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterSeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents SummaryRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SummaryFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummarySecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummarySeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents SummaryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalsTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TotalsRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TotalsFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalsSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalsThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailFirstRow As DevExpress.XtraReports.UI.XRTableRow

    ''' <summary>
    ''' InitializeComponent must stay first. Every field above is Nothing until it is assigned, so
    ''' any setup added here that touches a band, label or table cell belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer. Other managed objects may
        ' already be finalized at that point, so the container is disposed only on an explicit
        ' Dispose call.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths and after the container is released, so the base report always
        ' does its own cleanup. Moving it inside the If would skip that cleanup whenever the
        ' container is Nothing or the call comes from the finalizer.
        MyBase.Dispose(disposing)
    End Sub
End Class
