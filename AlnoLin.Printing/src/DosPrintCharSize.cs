/*
 * Declares enumerations with explicit integer values for print character size, measurement units,
 * report definition columns, report item printing and source, text alignment, and user-defined
 * column calculations and their startup.
 */
using System;
using System.Drawing.Printing;

namespace AlnoLin.Printing
{
    #region Porting graphics enums

    /// <summary>
    /// Each member has an explicit value, so a stored or cast integer such as 1 maps to Condensed
    /// whatever the member order.
    /// </summary>
    public enum DosPrintCharSize
    {
        Normal = 0,
        Condensed = 1,
        DoubleSize = 2,
    }

    public enum GraphicsMetricUnit
    {
        ActualPixels = 0,
        PixelsToImage = 1,
        Millimeters = 2,
        Inches = 3
    }

    public enum ReportDefColums
    {
        PrintPage = 0,
        ReportPages = 1,
        InvoiceType = 2,
        InvoiceSignature = 3,
    }

    public enum ReportItemPrint
    {
        /// <summary>
        /// Zero is NoPrint, so a field of this type that is never assigned defaults to NoPrint.
        /// </summary>
        NoPrint = 0,
        PrintAsReportHeader = 1,
        PrintAlways = 2,
        PrintAsReportFooter = 3
    }

    public enum ReportItemSource
    {
        Field = 0,
        Text = 1,
        UserItem = 2,
        ReportItem = 3
    }

    public enum TextAlign
    {
        Left = 0,
        Right = 1,
        Middle = 2
    }

    #endregion

    #region Report details enums

    public enum UserColColumnType
    {
        CounterColItem = 0,
        AddEveryFieldValue = 1,
        AddEveryColValue = 2,
        /// <summary>
        /// Values 3 to 6 act on fields and 7 to 10 act on columns, each group in add, subtract,
        /// multiply, divide order.
        /// </summary>
        FieldsAdd = 3,
        FieldsSubtract = 4,
        FieldsMultiply = 5,
        FieldsDivision = 6,
        ColumnsAdd = 7,
        ColumnsSubtract = 8,
        ColumnsMultiply = 9,
        ColumnsDivision = 10
    }

    public enum UserColStartupFrom
    {
        Field = 0,
        Column = 1,
        Number = 2,
        String = 3
    }

    public enum UserColStartupEvery
    {
        StartReport = 0,
        NewPage = 1
    }

    #endregion
}
