' Defines the designer-managed half of a DevExpress report class: the fields for its bands,
' labels, lines, tables, style, panel and parameters, a constructor that builds them, and disposal
' of the component container. Each control field is declared WithEvents, so handlers in another
' part of this partial class can attach to them with Handles clauses. The constructor must run
' InitializeComponent before any of these fields are used, because until then they are Nothing.
' Dispose then releases the shared container and afterwards hands cleanup to the XtraReport base
' class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DesignedReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requerido por el Diseñador de informes
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The main detail band, one of the DevExpress band types declared here; the other bands are
    ''' the margins, report header and footer, the group header and footer pairs, and the page
    ''' footer.
    ''' </summary>
    Private WithEvents _detailBand As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Private WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Private WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Private WithEvents _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' A detail report band is a nested report level inside the main report, so the detail band
    ''' declared next belongs to it rather than to the report itself.
    ''' </summary>
    Private WithEvents _detailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents _nestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Two group header and footer pairs are declared, which allows two levels of grouping;
    ''' changing the grouping means keeping each header matched with its footer.
    ''' </summary>
    Private WithEvents _groupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents _groupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Private WithEvents _secondGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Private WithEvents _secondGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' Eighteen numbered detail labels follow; their placement, bindings and the band each one sits
    ''' in are set by the designer, not by these declarations.
    ''' </summary>
    Private WithEvents _detailLabel01 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel02 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel03 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel04 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel05 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel06 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel07 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel08 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel09 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel10 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel11 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel12 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel13 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel14 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel15 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel16 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel17 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLabel18 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _detailLine As DevExpress.XtraReports.UI.XRLine
    Private WithEvents _reportLabelA As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _reportLabelB As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The page footer band is declared apart from the report footer band above; the two are
    ''' separate fields of different band types.
    ''' </summary>
    Private WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Private WithEvents _pageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Private WithEvents _footerLabelA As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _footerLabelB As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A shared control style that labels and cells can reference, so their formatting can be
    ''' changed in one place.
    ''' </summary>
    Private WithEvents _controlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Private WithEvents _headerLabelA As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _headerLabelB As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A report parameter object; a second one is declared further down, and both are fields that
    ''' other code in the class can read.
    ''' </summary>
    Private WithEvents _reportParameterA As DevExpress.XtraReports.Parameters.Parameter
    Private WithEvents _headerLabelC As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _headerLabelD As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _reportParameterB As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' A panel that can hold other controls as a group.
    ''' </summary>
    Private WithEvents _panel As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' The first table has one declared row and ten numbered cells; the second table below repeats
    ''' the same layout, so changes to one table's column count usually call for the same change in
    ''' the other.
    ''' </summary>
    Private WithEvents _table As DevExpress.XtraReports.UI.XRTable
    Private WithEvents _tableRow As DevExpress.XtraReports.UI.XRTableRow
    Private WithEvents _tableCellA1 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA2 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA3 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA4 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA5 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA6 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA7 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA8 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA9 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _tableCellA10 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTable As DevExpress.XtraReports.UI.XRTable
    Private WithEvents _secondTableRow As DevExpress.XtraReports.UI.XRTableRow
    Private WithEvents _secondTableCellA1 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA2 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA3 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA4 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA5 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA6 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA7 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA8 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA9 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondTableCellA10 As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _lineLabel As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _separatorLine As DevExpress.XtraReports.UI.XRLine
    Private WithEvents _summaryLabelA As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _summaryLabelB As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _summaryLabelC As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _summaryLabelD As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _summaryLabelE As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _separatorLine2 As DevExpress.XtraReports.UI.XRLine
    Private WithEvents _totalLabelA As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelB As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelC As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelD As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelE As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelF As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelG As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _totalLabelH As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' These four cells are declared outside the numbered series of either table, so which row
    ''' holds them is not visible from the declaration alone.
    ''' </summary>
    Private WithEvents _firstCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _secondCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _thirdCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _fourthCell As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents _firstLabel As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents _footerNoteB As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Building the controls here means every WithEvents field is set before any event handler can
    ''' fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Tells the debugger to step over this method while debugging user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when cleanup runs from the finalizer, and the container is only
        ' released on an explicit Dispose call; the Nothing check skips reports whose container
        ' was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the report's own resources
        ' are still released when _components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
