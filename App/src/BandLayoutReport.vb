' A DevExpress XtraReport class that declares fields for a banded report layout, and builds and
' disposes of that layout. The fields cover the margin bands, the report header and footer, two
' group header/footer pairs, a detail band holding a seven-cell table and a panel, and detail
' report bands with their own detail band, five-cell table and group header. They also hold many
' labels, separator lines, one control style and two report parameters. The constructor makes one
' call, to BuildReportLayout, for each new instance. Dispose releases the _components container
' along with the base report's own resources.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BandLayoutReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The band fields come first; the table, row and cell fields below follow the same band
    ''' grouping, with each row's cells numbered left to right.
    ''' </summary>
    Private _detailBand As DevExpress.XtraReports.UI.DetailBand
    Private _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Private _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Private _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Private _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' Two DetailReportBand fields and two inner DetailBand fields are declared,
    ''' _detailReportBand/_nestedDetailBand here and _nestedDetailReport/_nestedDetailBandBody
    ''' below, so each pair's names must be kept apart when editing.
    ''' </summary>
    Private _detailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Private _nestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Private _detailTable As DevExpress.XtraReports.UI.XRTable
    Private _detailTableRow As DevExpress.XtraReports.UI.XRTableRow
    Private _detailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Private _detailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Private _detailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Private _detailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Private _detailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Private _detailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Private _detailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Private _firstGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Private _groupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Private _groupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Private _groupHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Private _groupHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Private _groupHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Private _groupHeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Private _groupHeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Private _groupHeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Private _groupHeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Private _firstGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Private _secondGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Private _secondGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Private _captionLabel As DevExpress.XtraReports.UI.XRLabel
    Private _subtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Private _headerRule As DevExpress.XtraReports.UI.XRLine
    Private _reportLabel1 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel2 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel3 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel4 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel5 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel6 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel7 As DevExpress.XtraReports.UI.XRLabel
    Private _separatorLine1 As DevExpress.XtraReports.UI.XRLine
    Private _reportLabel8 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel9 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel10 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel11 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel12 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel13 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel14 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel15 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel16 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel17 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel18 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel19 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel20 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel21 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel22 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel23 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel24 As DevExpress.XtraReports.UI.XRLabel
    Private _separatorLine2 As DevExpress.XtraReports.UI.XRLine
    Private _reportLabel25 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel26 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel27 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel28 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A single XRControlStyle that controls can share by name, so a change to it affects every
    ''' control that points to it.
    ''' </summary>
    Private _labelStyle As DevExpress.XtraReports.UI.XRControlStyle
    Private _reportLabel29 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel30 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Report parameters get their values from outside the report at run time; labels can bind to
    ''' them.
    ''' </summary>
    Private _reportParameter1 As DevExpress.XtraReports.Parameters.Parameter
    Private _reportLabel31 As DevExpress.XtraReports.UI.XRLabel
    Private _reportLabel32 As DevExpress.XtraReports.UI.XRLabel
    Private _reportParameter2 As DevExpress.XtraReports.Parameters.Parameter
    Private _detailPanel As DevExpress.XtraReports.UI.XRPanel
    Private _nestedDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Private _nestedDetailBandBody As DevExpress.XtraReports.UI.DetailBand
    Private _nestedTable As DevExpress.XtraReports.UI.XRTable
    Private _nestedTableRow As DevExpress.XtraReports.UI.XRTableRow
    Private _nestedCell1 As DevExpress.XtraReports.UI.XRTableCell
    Private _nestedCell2 As DevExpress.XtraReports.UI.XRTableCell
    Private _nestedCell3 As DevExpress.XtraReports.UI.XRTableCell
    Private _nestedCell4 As DevExpress.XtraReports.UI.XRTableCell
    Private _nestedCell5 As DevExpress.XtraReports.UI.XRTableCell
    Private _nestedGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Private _nestedGroupTable As DevExpress.XtraReports.UI.XRTable

    ''' <summary>
    ''' Fields declared here have no initializers, so they hold Nothing until BuildReportLayout
    ''' runs. Code added to the constructor that touches a control must therefore come after this
    ''' call.
    ''' </summary>
    Public Sub New()
        BuildReportLayout()
    End Sub

    ''' <summary>
    ''' Under Just My Code, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A disposing value of True means Dispose was called from code, so other managed objects
        ' may be released. A value of False means the finalizer is running, and managed references
        ' may already be gone. The Nothing check handles the case where no container was ever
        ' created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on both paths, so XtraReport releases its own resources whatever the
        ' flag is, after the container has been released.
        MyBase.Dispose(disposing)
    End Sub
End Class
