<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class GroupedDetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        ' Visual Basic requires the base constructor call to be the first statement. The base
        ' report therefore exists before InitializeComponent runs.
        MyBase.New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path the container
        ' is left alone, because the managed objects it holds may already have been finalized.
        ' AndAlso short-circuits, so a container that was never created is skipped rather than
        ' dereferenced.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, whether or not the container was released, so the
        ' report's own resources are always freed. It comes last so that the components are
        ' released while the base object is still intact.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'Private declarations
    Friend WithEvents _label1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' None of these fields has an initializer, so each stays Nothing until something assigns it.
    ''' Touching a control before InitializeComponent has returned throws a NullReferenceException.
    ''' Because the fields are WithEvents, assigning a new instance to one detaches any
    ''' Handles-clause handlers from the old object and attaches them to the new one. Replacing a
    ''' control at run time therefore moves its event wiring along with it. Because they are Friend,
    ''' any code in the same assembly can reach them by name. Renaming or removing one breaks every
    ''' such reference and every Handles clause that names it.
    ''' </summary>
    Friend WithEvents _tableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _pageHeaderBand1 As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents _label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _tableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _tableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _label5 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A Parameter is declared WithEvents like the controls. Swapping it for a new instance also
    ''' moves any event handlers that name this field.
    ''' </summary>
    Friend WithEvents _parameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _label6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _bottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _groupHeaderBand1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _tableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _label7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterBand1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _tableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _label14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _tableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _parameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _reportHeaderBand1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _topMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _tableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _tableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailBand1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _tableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderBand2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _label15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterBand2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _label16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _label17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _tableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _label19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailBand2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _table3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _table4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _label21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label23 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' An XRControlStyle declared as a field can be reached by name from other code in the
    ''' assembly.
    ''' </summary>
    Friend WithEvents _controlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _label24 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A CalculatedField is declared WithEvents here. Handlers that reference it by this field name
    ''' stay attached only while this field holds the live instance.
    ''' </summary>
    Friend WithEvents _calculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents _label25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailBand3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _label26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _label29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailReportBand1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents _groupHeaderBand3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupFooterBand3 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _label31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailReportBand2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents _groupHeaderBand4 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _label32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailReportBand3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents _label33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailBand4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _label35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line6 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _label38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _table5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _tableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _tableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell51 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell55 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell57 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell58 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell59 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell60 As DevExpress.XtraReports.UI.XRTableCell
End Class
