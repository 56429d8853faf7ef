' Defines a printable report layout on top of the DevExpress XtraReport class. Its bands, tables,
' rows, cells, labels, lines, picture boxes, barcode and page-info control are held as private
' fields of that library's types. The constructor calls InitializeComponent before returning.
' Dispose releases the components container, if one was assigned, before passing the remaining
' cleanup to the base report. Any code that reads or rearranges these controls must run after
' construction and before disposal.
Partial Public NotInheritable Class DesignedReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' DebuggerBrowsable Never hides the field from the debugger's variable and watch windows. It
    ''' has no effect on how code reads or writes the field. The attribute applies only to the one
    ''' declaration that follows it, so a new field needs its own copy to stay hidden. All of these
    ''' fields are Private, so only this class and its other partial parts can reach them. The class
    ''' is NotInheritable, so no subclass can reach them either.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _detailBand As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' The top margin band prints in the page margin above the content on every page. Anything
    ''' placed in it repeats on each page rather than appearing once per report.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    ''' <summary>
    ''' This is the bottom counterpart of the top margin band. Content placed here repeats at the
    ''' foot of every page, below the page footer band.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' A report header band prints once, at the start of the whole report, before the first detail
    ''' record. It does not repeat on later pages.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    ''' <summary>
    ''' A report footer band prints once, after the last detail record. Content placed here appears
    ''' at the end of the report, not on each page.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' A page footer band prints at the bottom of every page, so each control placed in it is
    ''' repeated once per page.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' XRBarCode draws a barcode symbol from its Text property using the symbology chosen in its
    ''' Symbology setting. The same text can print differently if that setting changes.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _barCodeBox As DevExpress.XtraReports.UI.XRBarCode
    ''' <summary>
    ''' The field name does not decide where this label prints. That depends on which band's
    ''' Controls collection it is added to.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _footerLabel1 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _footerLabel2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' An XRTable stacks its XRTableRow objects top to bottom and lays out each row's XRTableCell
    ''' objects left to right. The cells in a row together span the table's width.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' Holding a row in this field does not place it in any table. It prints only after it is added
    ''' to a table's Rows collection.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerRow1 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Five cell fields follow this row field. Like rows, a cell prints only after it is added to
    ''' some row's Cells collection.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerRow1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerRow1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerRow1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerRow1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Widening one cell in a table row narrows its neighbours or widens the table, since a row's
    ''' cells share the table's width.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerRow1Cell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Three row fields follow this table field, with five cell fields each, fifteen cells in all.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' This is the first of three summary rows. A table lays its rows out in the order of its Rows
    ''' collection, not the order of these declarations.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow1 As DevExpress.XtraReports.UI.XRTableRow
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow1Cell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' This is the second summary row. It is declared with the same five-cell shape as the first,
    ''' so matching cell indexes can line up as columns.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow2 As DevExpress.XtraReports.UI.XRTableRow
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow2Cell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' This is the third summary row, again with five cell fields. A row with a different number of
    ''' cells would not line up column for column with the other two.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow3 As DevExpress.XtraReports.UI.XRTableRow
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _summaryRow3Cell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' This begins the labels numbered one through thirty, with a thirty-first declared at the end.
    ''' An XRLabel prints its Text, or the value of a bound expression, within its own bounds.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label1 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label2 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label3 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label4 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label5 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label6 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label7 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label8 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label9 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label10 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The numbers in these label names give no order on the page. Where a label prints comes from
    ''' its location and the band that holds it.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label11 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label12 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label13 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label14 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label15 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label16 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label17 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label18 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label19 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label20 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label21 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label22 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XRLine draws a straight line inside its bounds. Its direction and thickness come from
    ''' control properties, not from the field.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _line1 As DevExpress.XtraReports.UI.XRLine
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label23 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label24 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This second line is declared among the labels. Declaration order has no effect on where or
    ''' in what order controls print.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _line2 As DevExpress.XtraReports.UI.XRLine
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label25 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label26 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label27 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label28 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label29 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label30 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XRPageInfo prints a value the engine supplies at print time, such as a page number, a page
    ''' count or a date, chosen by its PageInfo setting. Its shown text is therefore not fixed when
    ''' the layout is built.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' A page header band prints at the top of every page, below the top margin band, so its
    ''' controls repeat on each page.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    ''' <summary>
    ''' Seven header label fields start here. Like the numbered labels, they print only once they
    ''' are added to some band or container.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel1 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel2 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel3 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel4 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel5 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel6 As DevExpress.XtraReports.UI.XRLabel
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerLabel7 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XRPictureBox shows an image from its image source. Its Sizing setting decides whether the
    ''' image is clipped, stretched or scaled to fit the control's bounds.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _headerPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' This table has one row field and five cell fields, the same five-cell shape as the header
    ''' table and each summary row.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderTable As DevExpress.XtraReports.UI.XRTable
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderRow1 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' The page-header row's cells are declared in order one through five. Their left-to-right
    ''' order in print follows the row's Cells collection instead.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderRow1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderRow1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderRow1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderRow1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _pageHeaderRow1Cell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Whether this label sits inside a cell, a table or a band depends only on which Controls
    ''' collection it is added to. The name settles nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _nestedLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Despite its name, this field is a table row, not a group header band, and no group band
    ''' field is declared in this class. It prints only inside a table it has been added to.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Eight cell fields follow this row, three more than any other row declared here. Placed under
    ''' five-cell rows, its cells will not line up column for column with theirs.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell6 As DevExpress.XtraReports.UI.XRTableCell
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell7 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The eighth cell closes the eight-cell row. All eight cells share the width of the table that
    ''' holds the row.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _groupHeaderRowCell8 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' This second picture box works like the header one: its image and fit come from control
    ''' settings, not from the field name.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _footerPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' This label is declared after the picture box rather than with the other numbered labels.
    ''' That position in the code has no bearing on where it prints.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
    Private _label31 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Every field declared above is Nothing until something assigns it. Put code that reads or
    ''' changes the bands, tables, labels or pictures after InitializeComponent, not before, or it
    ''' will meet Nothing references.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and managed objects must not
        ' be touched on that path, so the container is released only by an explicit Dispose. The
        ' Nothing check matters as well: components holds a value only if something assigned it,
        ' and calling Dispose on Nothing would throw a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component that was added to it. A component
            ' that sits only in one of the fields above and was never added to the container is
            ' not reached by this call.
            components.Dispose()
        End If
        ' The base call runs on every path: from the finalizer, with a Nothing container, and
        ' after the container has been disposed. This lets the report release its own resources
        ' whatever the branch above did. It comes last so that derived cleanup finishes before
        ' base cleanup, the usual order for this pattern.
        MyBase.Dispose(disposing)
    End Sub

End Class
