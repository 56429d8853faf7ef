' Declares a sealed XtraReport subclass whose layout is built from report controls kept as fields:
' a report header, a page header and a top margin band, a group header with two group footers, a
' detail report band with its detail band, three tables made of rows and cells, labels, lines, a
' panel and two report parameters. The DesignerGenerated attribute marks the class as maintained
' by the report designer, so hand edits to it can be overwritten. The constructor's only step is
' to call InitializeComponent. Dispose releases the component container before passing control to
' the base report.
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DesignedReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Richiesto da Progettazione report
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is a Friend WithEvents field, so code anywhere in the assembly can read it, and
    ''' event handlers can attach to it through Handles clauses. Renaming a field breaks any such
    ''' references.
    ''' </summary>
    Friend WithEvents _tableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _label1 As XRLabel
    Friend WithEvents _tableCell3 As XRTableCell
    ''' <summary>
    ''' In XtraReports a DetailReportBand holds its own bands, so _detailBand1 forms a nested
    ''' section that repeats for each row of that band's data member.
    ''' </summary>
    Friend WithEvents _detailReportBand1 As DetailReportBand
    Friend WithEvents _detailBand1 As DetailBand
    Friend WithEvents _table1 As XRTable
    Friend WithEvents _row1 As XRTableRow
    Friend WithEvents _tableCell4 As XRTableCell
    Friend WithEvents _tableCell5 As XRTableCell
    Friend WithEvents _tableCell6 As XRTableCell
    Friend WithEvents _tableCell7 As XRTableCell
    Friend WithEvents _tableCell8 As XRTableCell
    Friend WithEvents _tableCell9 As XRTableCell
    Friend WithEvents _tableCell10 As XRTableCell
    Friend WithEvents _tableCell11 As XRTableCell
    Friend WithEvents _tableCell12 As XRTableCell
    Friend WithEvents _tableCell13 As XRTableCell
    Friend WithEvents _tableCell14 As XRTableCell
    Friend WithEvents _tableCell15 As XRTableCell
    Friend WithEvents _groupHeaderBand1 As GroupHeaderBand
    Friend WithEvents _line1 As XRLine
    Friend WithEvents _table2 As XRTable
    Friend WithEvents _row2 As XRTableRow
    Friend WithEvents _tableCell16 As XRTableCell
    Friend WithEvents _tableCell17 As XRTableCell
    Friend WithEvents _tableCell18 As XRTableCell
    Friend WithEvents _tableCell19 As XRTableCell
    Friend WithEvents _tableCell20 As XRTableCell
    Friend WithEvents _tableCell21 As XRTableCell
    Friend WithEvents _tableCell22 As XRTableCell
    Friend WithEvents _tableCell23 As XRTableCell
    Friend WithEvents _tableCell24 As XRTableCell
    Friend WithEvents _tableCell25 As XRTableCell
    Friend WithEvents _groupFooterBand1 As GroupFooterBand
    Friend WithEvents _label2 As XRLabel
    Friend WithEvents _label3 As XRLabel
    Friend WithEvents _label4 As XRLabel
    Friend WithEvents _label5 As XRLabel
    Friend WithEvents _line2 As XRLine
    Friend WithEvents _line3 As XRLine
    Friend WithEvents _tableCell26 As XRTableCell
    Friend WithEvents _tableCell27 As XRTableCell
    Friend WithEvents _label6 As XRLabel
    Friend WithEvents _row3 As XRTableRow
    Friend WithEvents _tableCell28 As XRTableCell
    Friend WithEvents _tableCell29 As XRTableCell
    Friend WithEvents _tableCell30 As XRTableCell
    Friend WithEvents _tableCell31 As XRTableCell
    Friend WithEvents _tableCell32 As XRTableCell
    Friend WithEvents _label7 As XRLabel
    Friend WithEvents _label8 As XRLabel
    Friend WithEvents _label9 As XRLabel
    Friend WithEvents _label10 As XRLabel
    ''' <summary>
    ''' Parameters use their full namespace because the Imports line brings in only XtraReports.UI,
    ''' not XtraReports.Parameters.
    ''' </summary>
    Friend WithEvents _parameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _tableCell33 As XRTableCell
    Friend WithEvents _topMarginBand As TopMarginBand
    Friend WithEvents _label11 As XRLabel
    Friend WithEvents _label12 As XRLabel
    Friend WithEvents _label13 As XRLabel
    Friend WithEvents _label14 As XRLabel
    Friend WithEvents _label15 As XRLabel
    Friend WithEvents _table3 As XRTable
    Friend WithEvents _groupFooterBand2 As GroupFooterBand
    Friend WithEvents _label16 As XRLabel
    Friend WithEvents _label17 As XRLabel
    Friend WithEvents _line4 As XRLine
    Friend WithEvents _label18 As XRLabel
    Friend WithEvents _label19 As XRLabel
    Friend WithEvents _label20 As XRLabel
    Friend WithEvents _label21 As XRLabel
    Friend WithEvents _label22 As XRLabel
    Friend WithEvents _line5 As XRLine
    Friend WithEvents _line6 As XRLine
    Friend WithEvents _label23 As XRLabel
    Friend WithEvents _reportHeaderBand As ReportHeaderBand
    Friend WithEvents _label24 As XRLabel
    Friend WithEvents _label25 As XRLabel
    Friend WithEvents _panel As XRPanel
    Friend WithEvents _label26 As XRLabel
    Friend WithEvents _parameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _label27 As XRLabel
    Friend WithEvents _pageHeaderBand As PageHeaderBand
    Friend WithEvents _label28 As XRLabel

    'NOTA: Se si modifica il nome di questa classe, occorre determinare il nome
    '      del file di risorse (.resx) a cui fanno riferimento tutti i report collegati in base a questa classe.
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of stopping inside
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is disposed only on an explicit Dispose, where disposing is True, and not
        ' during finalization. AndAlso skips the call when no container was ever created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call runs on every path and comes after the container is released, so
        ' XtraReport's own cleanup happens whether or not a container existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
