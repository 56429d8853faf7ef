<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DesignedReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requerido por el Diseñador de informes
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers bind to these bands and controls through Handles clauses; assigning
    ''' a new object to a field moves those handlers to it.
    ''' </summary>
    Private WithEvents GetDetailBand1 As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents GetTopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Private WithEvents GetBottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Private WithEvents GetReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Private WithEvents GetReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' The nested detail rows are printed through this band and its own detail band below.
    ''' </summary>
    Private WithEvents GetDetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents GetDetailBand2 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' There are two grouping levels, each a header and footer pair, and the footers carry the
    ''' group totals.
    ''' </summary>
    Private WithEvents GetGroupHeaderBand1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents GetGroupFooterBand1 As DevExpress.XtraReports.UI.GroupFooterBand
    Private WithEvents GetGroupHeaderBand2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents GetGroupFooterBand2 As DevExpress.XtraReports.UI.GroupFooterBand
    Private WithEvents GetLabel39 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel40 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel21 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel22 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel19 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel20 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel2 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel3 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel4 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel5 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel6 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel7 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel8 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel9 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel10 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel11 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel12 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel13 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLine1 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents GetLabel14 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel15 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetPageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' Shows the page numbers in the page footer.
    ''' </summary>
    Private WithEvents GetPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Private WithEvents GetLabel16 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel17 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Private WithEvents GetLabel18 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This is one of the two report parameters the report is filled from, with _reportParameterB
    ''' below.
    ''' </summary>
    Private WithEvents GetParameter2 As DevExpress.XtraReports.Parameters.Parameter
    Private WithEvents GetLabel26 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel25 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetParameter1 As DevExpress.XtraReports.Parameters.Parameter
    Private WithEvents GetPanel As DevExpress.XtraReports.UI.XRPanel
    Private WithEvents GetTable1 As DevExpress.XtraReports.UI.XRTable
    Private WithEvents GetTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Private WithEvents GetTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTable2 As DevExpress.XtraReports.UI.XRTable
    Private WithEvents GetTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Private WithEvents GetTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetLabel24 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLine2 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents GetLabel23 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel27 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel28 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel29 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel30 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLine3 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents GetLabel31 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel32 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetSecondLabel As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel33 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel34 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel35 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel36 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel37 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents GetFirstLabel As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents GetLabel38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetTableCell21 As DevExpress.XtraReports.UI.XRTableCell

    ''' <summary>
    ''' The designer fields are expected to be set by InitializeComponent, so it runs before the new
    ''' report is handed to any caller.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Keeps the debugger from stepping into this method when only user code is debugged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so the managed container is
        ' left alone; the Nothing check covers a report that never created a container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base report is disposed on every path, after the container, so its own resources are
        ' released even when _components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
