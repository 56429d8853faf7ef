// Stand-in for DevExpress reports (not served here): the report, its bands and XR controls, bindings,
// summaries and parameters, with the members the program sets. Engine.cs lays them out with the data.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports
{
    public enum ScriptLanguage { CSharp, VisualBasic, JScript }
}

namespace DevExpress.XtraReports.Parameters
{
    public class Parameter : Component
    {
        public string Name { get; set; }
        public string Description { get; set; }
        public Type Type { get; set; } = typeof(string);
        public object Value { get; set; }
        public bool Visible { get; set; } = true;
        public bool AllowNull { get; set; }
        public string ValueInfo { get => Value == null ? "" : Convert.ToString(Value, System.Globalization.CultureInfo.InvariantCulture); set => Value = ParseValue(value); }
        object ParseValue(string text)
        {
            try { return Type == null || Type == typeof(string) ? text : Convert.ChangeType(text, Type, System.Globalization.CultureInfo.InvariantCulture); }
            catch (Exception) { return text; }
        }
    }

    public class ParameterCollection : Collection<Parameter>
    {
        public Parameter this[string name] => this.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
        public void AddRange(Parameter[] items) { foreach (var p in items) Add(p); }
    }
}

namespace DevExpress.XtraReports.UI
{
    public enum ReportUnit { HundredthsOfAnInch, TenthsOfAMillimeter, Pixels }
    public enum VerticalAnchorStyles { None, Top, Bottom, Both }
    public enum SummaryFunc { Avg, Count, DAvg, DCount, DStdDev, DStdDevP, DSum, DVar, DVarP, Max, Median, Min, Percentage, RecordNumber, RunningSum, StdDev, StdDevP, Sum, Var, VarP, Custom }
    public enum SummaryRunning { None, Group, Page, Report }
    public enum XRColumnSortOrder { None, Ascending, Descending }
    public enum PageBreak { None, BeforeBand, AfterBand, BeforeBandExceptFirstEntry, AfterBandExceptLastEntry }
    public enum FieldType { None, String, DateTime, TimeSpan, Byte, Int16, Int32, Float, Double, Decimal, Boolean, Guid, Int64 }
    public enum BandKind { TopMargin, ReportHeader, PageHeader, GroupHeader, Detail, DetailReport, GroupFooter, ReportFooter, PageFooter, BottomMargin, SubBand }
    public enum GroupUnion { None, WholePage, WithFirstDetail }
    public enum GroupFooterUnion { None, WithLastDetail }
    public enum PrintOnPages { AllPages, NotWithReportHeader, NotWithReportFooter, NotWithReportHeaderAndReportFooter }

    public class StylePriority
    {
        public bool UseFont { get; set; } = true;
        public bool UseForeColor { get; set; } = true;
        public bool UseBackColor { get; set; } = true;
        public bool UseBorders { get; set; } = true;
        public bool UseBorderColor { get; set; } = true;
        public bool UseBorderWidth { get; set; } = true;
        public bool UseBorderDashStyle { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
        public bool UsePadding { get; set; } = true;
    }

    // Names of script procedures, kept as set: the program's reports carry no script source to run them from.
    public class XRControlScripts
    {
        public string OnBeforePrint { get; set; }
        public string OnPrintOnPage { get; set; }
        public string OnPrintProgress { get; set; }
    }

    public class XRBinding
    {
        public XRBinding(string propertyName, object dataSource, string dataMember) : this(propertyName, dataSource, dataMember, null) { }
        public XRBinding(string propertyName, object dataSource, string dataMember, string formatString) { PropertyName = propertyName; DataSource = dataSource; DataMember = dataMember; FormatString = formatString; }
        public XRBinding(Parameter parameter, string propertyName, string formatString) { Parameter = parameter; PropertyName = propertyName; FormatString = formatString; }
        public string PropertyName { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public string FormatString { get; set; }
        public Parameter Parameter { get; set; }
    }

    public class XRBindingCollection : Collection<XRBinding>
    {
        public void AddRange(XRBinding[] items) { foreach (var b in items) Add(b); }
        public XRBinding Add(string propertyName, object dataSource, string dataMember) => Add(propertyName, dataSource, dataMember, null);
        public XRBinding Add(string propertyName, object dataSource, string dataMember, string formatString) { var b = new XRBinding(propertyName, dataSource, dataMember, formatString); Add(b); return b; }
        public XRBinding this[string propertyName] => this.FirstOrDefault(b => b.PropertyName == propertyName);
    }

    public class ExpressionBinding
    {
        public ExpressionBinding() { EventName = "BeforePrint"; }
        public ExpressionBinding(string propertyName, string expression) : this("BeforePrint", propertyName, expression) { }
        public ExpressionBinding(string eventName, string propertyName, string expression) { EventName = eventName; PropertyName = propertyName; Expression = expression; }
        public string EventName { get; set; }
        public string PropertyName { get; set; }
        public string Expression { get; set; }
    }

    public class ExpressionBindingCollection : Collection<ExpressionBinding>
    {
        public void AddRange(ExpressionBinding[] items) { foreach (var b in items) Add(b); }
    }

    public class XRSummary
    {
        public XRSummary() { }
        public XRSummary(SummaryRunning running, SummaryFunc func, string formatString) { Running = running; Func = func; FormatString = formatString; }
        public SummaryFunc Func { get; set; } = SummaryFunc.Sum;
        public SummaryRunning Running { get; set; }
        public string FormatString { get; set; }
        public bool IgnoreNullValues { get; set; }
    }

    // The program's reports name their styles but give no control a style.
    public class XRControlStyle : Component { public string Name { get; set; } }

    public class XRControlStyleSheet : Collection<XRControlStyle>
    {
        public void AddRange(XRControlStyle[] items) { foreach (var s in items) Add(s); }
    }

    public class XRControlCollection : Collection<XRControl>
    {
        readonly XRControl owner;
        public XRControlCollection(XRControl owner) { this.owner = owner; }
        public void AddRange(XRControl[] items) { foreach (var c in items) Add(c); }
        protected override void InsertItem(int index, XRControl item) { item.Parent = owner; base.InsertItem(index, item); }
        public XRControl this[string name] => this.FirstOrDefault(c => c.Name == name);
    }

    public class XRControl : Component
    {
        Font font; Color? foreColor, backColor, borderColor; BorderSide? borders; float? borderWidth; PaddingInfo? padding; TextAlignment? textAlignment;
        public XRControl() { Controls = new XRControlCollection(this); }
        public string Name { get; set; }
        public virtual string Text { get; set; } = "";
        public float Dpi { get; set; } = 100f;
        public XRControl Parent { get; internal set; }
        public XRControlCollection Controls { get; }
        public XRBindingCollection DataBindings { get; } = new XRBindingCollection();
        public ExpressionBindingCollection ExpressionBindings { get; } = new ExpressionBindingCollection();
        public StylePriority StylePriority { get; } = new StylePriority();
        public XRControlScripts Scripts { get; } = new XRControlScripts();
        public PointFloat LocationFloat { get; set; }
        public SizeF SizeF { get; set; } = new SizeF(100, 25);
        public float LeftF { get => LocationFloat.X; set => LocationFloat = new PointFloat(value, LocationFloat.Y); }
        public float TopF { get => LocationFloat.Y; set => LocationFloat = new PointFloat(LocationFloat.X, value); }
        public virtual float WidthF { get => SizeF.Width; set => SizeF = new SizeF(value, SizeF.Height); }
        public virtual float HeightF { get => SizeF.Height; set => SizeF = new SizeF(SizeF.Width, value); }
        public Rectangle Bounds { get => Rectangle.Round(new RectangleF(LocationFloat.X, LocationFloat.Y, SizeF.Width, SizeF.Height)); set { LocationFloat = new PointFloat(value.X, value.Y); SizeF = value.Size; } }
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; }
        public bool Visible { get; set; } = true;
        public bool KeepTogether { get; set; }
        public bool WordWrap { get; set; } = true;
        public bool Multiline { get; set; }
        public bool AutoWidth { get; set; }
        public object Tag { get; set; }
        public string TextFormatString { get; set; }
        public string NullValueText { get; set; }
        public VerticalAnchorStyles AnchorVertical { get; set; }
        public BorderDashStyle BorderDashStyle { get; set; }
        // Style values not set on a control come from its container.
        public Font Font { get => font ?? Parent?.Font ?? new Font("Times New Roman", 9.75f); set => font = value; }
        public Color ForeColor { get => foreColor ?? Parent?.ForeColor ?? Color.Black; set => foreColor = value; }
        public Color BackColor { get => backColor ?? Parent?.BackColor ?? Color.Transparent; set => backColor = value; }
        public Color BorderColor { get => borderColor ?? Parent?.BorderColor ?? Color.Black; set => borderColor = value; }
        public BorderSide Borders { get => borders ?? Parent?.Borders ?? BorderSide.None; set => borders = value; }
        public float BorderWidth { get => borderWidth ?? Parent?.BorderWidth ?? 1f; set => borderWidth = value; }
        public PaddingInfo Padding { get => padding ?? Parent?.Padding ?? new PaddingInfo(0, 0, 0, 0, Dpi); set => padding = value; }
        public TextAlignment TextAlignment { get => textAlignment ?? Parent?.TextAlignment ?? TextAlignment.TopLeft; set => textAlignment = value; }
        public Band Band { get { for (var c = this; c != null; c = c.Parent) if (c is Band b) return b; return null; } }
        public XtraReportBase Report { get { for (var c = this; c != null; c = c.Parent) if (c is XtraReportBase r) return r; return null; } }
        public void SendToBack() { if (Parent != null) { Parent.Controls.Remove(this); Parent.Controls.Insert(0, this); } }
        public void BringToFront() { if (Parent != null) { Parent.Controls.Remove(this); Parent.Controls.Add(this); } }
    }

    public class XRLabel : XRControl
    {
        public XRSummary Summary { get; set; } = new XRSummary();
    }

    public class XRPanel : XRControl { public PaddingInfo SnapLineMargin { get; set; } }

    public class XRLine : XRControl
    {
        public int LineWidth { get; set; } = 1;
        public System.Drawing.Drawing2D.DashStyle LineStyle { get; set; }
    }

    public class XRPageInfo : XRLabel
    {
        public PageInfo PageInfo { get; set; } = PageInfo.NumberOfTotal;
        public string Format { get => TextFormatString; set => TextFormatString = value; }
    }

    public class XRPictureBox : XRControl
    {
        public Image Image { get; set; }
        public string ImageUrl { get; set; }
        public ImageSizeMode Sizing { get; set; }
    }

    public class XRCheckBox : XRLabel
    {
        public bool Checked { get => CheckState == System.Windows.Forms.CheckState.Checked; set => CheckState = value ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked; }
        public System.Windows.Forms.CheckState CheckState { get; set; }
        public CheckBoxState CheckBoxState { get => (CheckBoxState)(int)CheckState; set => CheckState = (System.Windows.Forms.CheckState)(int)value; }
    }

    public class XRBarCode : XRLabel
    {
        public DevExpress.XtraPrinting.BarCode.BarCodeGeneratorBase Symbology { get; set; } = new DevExpress.XtraPrinting.BarCode.Code128Generator();
        public bool ShowText { get; set; } = true;
        public bool AutoModule { get; set; }
        public float Module { get; set; } = 2;
        public TextAlignment Alignment { get; set; }
    }

    public class XRTableCell : XRLabel
    {
        public double Weight { get; set; } = 1;
        public XRTableRow Row => Parent as XRTableRow;
    }

    public class XRTableCellCollection : Collection<XRTableCell>
    {
        readonly XRTableRow owner;
        internal XRTableCellCollection(XRTableRow owner) { this.owner = owner; }
        public void AddRange(XRTableCell[] items) { foreach (var c in items) Add(c); }
        protected override void InsertItem(int index, XRTableCell item) { owner.Controls.Add(item); base.InsertItem(index, item); }
        protected override void RemoveItem(int index) { owner.Controls.Remove(this[index]); base.RemoveItem(index); }
    }

    public class XRTableRow : XRControl
    {
        public XRTableRow() { Cells = new XRTableCellCollection(this); }
        public XRTableCellCollection Cells { get; }
        public double Weight { get; set; } = 1;
        public XRTable Table => Parent as XRTable;
    }

    public class XRTableRowCollection : Collection<XRTableRow>
    {
        readonly XRTable owner;
        internal XRTableRowCollection(XRTable owner) { this.owner = owner; }
        public void AddRange(XRTableRow[] items) { foreach (var r in items) Add(r); }
        protected override void InsertItem(int index, XRTableRow item) { owner.Controls.Add(item); base.InsertItem(index, item); }
    }

    public class XRTable : XRControl, ISupportInitialize
    {
        public XRTable() { Rows = new XRTableRowCollection(this); }
        public XRTableRowCollection Rows { get; }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }

    public class GroupField
    {
        public GroupField() { }
        public GroupField(string fieldName) : this(fieldName, XRColumnSortOrder.Ascending) { }
        public GroupField(string fieldName, XRColumnSortOrder sortOrder) { FieldName = fieldName; SortOrder = sortOrder; }
        public string FieldName { get; set; }
        public XRColumnSortOrder SortOrder { get; set; } = XRColumnSortOrder.Ascending;
    }

    public class GroupFieldCollection : Collection<GroupField>
    {
        public void AddRange(GroupField[] items) { foreach (var g in items) Add(g); }
    }

    public class CalculatedField : Component
    {
        public string Name { get; set; }
        public string DisplayName { get; set; }
        public string Expression { get; set; }
        public FieldType FieldType { get; set; }
        public string DataMember { get; set; }
        public object DataSource { get; set; }
    }

    public class CalculatedFieldCollection : Collection<CalculatedField>
    {
        public void AddRange(CalculatedField[] items) { foreach (var f in items) Add(f); }
        public CalculatedField this[string name] => this.FirstOrDefault(f => f.Name == name);
    }

    // Set by the designer; the plain layout prints the detail rows in one column.
    public class MultiColumn
    {
        public int ColumnCount { get; set; }
        public ColumnLayout Layout { get; set; }
    }

    public class Band : XRControl
    {
        float height = 100;
        public override float HeightF { get => height; set => height = value; }
        public PageBreak PageBreak { get; set; }
        public bool KeepTogetherWithDetailReports { get; set; }
        public bool Expanded { get; set; } = true;
        public virtual BandKind BandKind => BandKind.Detail;
    }

    public class DetailBand : Band
    {
        public GroupFieldCollection SortFields { get; } = new GroupFieldCollection();
        public MultiColumn MultiColumn { get; } = new MultiColumn();
    }
    public class TopMarginBand : Band { public override BandKind BandKind => BandKind.TopMargin; }
    public class BottomMarginBand : Band { public override BandKind BandKind => BandKind.BottomMargin; }
    public class ReportHeaderBand : Band { public override BandKind BandKind => BandKind.ReportHeader; }
    public class ReportFooterBand : Band { public override BandKind BandKind => BandKind.ReportFooter; }
    public class PageHeaderBand : Band { public override BandKind BandKind => BandKind.PageHeader; public PrintOnPages PrintOn { get; set; } }
    public class PageFooterBand : Band { public override BandKind BandKind => BandKind.PageFooter; public PrintOnPages PrintOn { get; set; } }
    public class GroupBand : Band
    {
        public int Level { get; set; }
        public bool RepeatEveryPage { get; set; }
    }
    public class GroupHeaderBand : GroupBand
    {
        public override BandKind BandKind => BandKind.GroupHeader;
        public GroupFieldCollection GroupFields { get; } = new GroupFieldCollection();
        public GroupUnion GroupUnion { get; set; }
    }
    public class GroupFooterBand : GroupBand
    {
        public override BandKind BandKind => BandKind.GroupFooter;
        public GroupFooterUnion GroupUnion { get; set; }
    }

    public class BandCollection : Collection<Band>
    {
        readonly XRControl owner;
        internal BandCollection(XRControl owner) { this.owner = owner; }
        public void AddRange(Band[] items) { foreach (var b in items) Add(b); }
        protected override void InsertItem(int index, Band item) { if (owner != null) owner.Controls.Add(item); base.InsertItem(index, item); }
        public Band this[BandKind kind] => this.FirstOrDefault(b => b.BandKind == kind);
        public Band this[string name] => this.FirstOrDefault(b => b.Name == name);
        public Band GetBandByType(Type type) => this.FirstOrDefault(b => type.IsInstanceOfType(b));
    }

    public class ReportPrintOptions
    {
        public bool PrintOnEmptyDataSource { get; set; } = true;
        public int DetailCountOnEmptyDataSource { get; set; } = 1;
    }

    // A report or a detail report band: bands printed for each row of its data.
    public class XtraReportBase : Band
    {
        public XtraReportBase() { Bands = new BandCollection(this); }
        public BandCollection Bands { get; }
        public object DataSource { get; set; }
        public string DataMember { get; set; } = "";
        public object DataAdapter { get; set; }
        public string FilterString { get; set; }
        public ReportPrintOptions ReportPrintOptions { get; } = new ReportPrintOptions();
    }

    public class DetailReportBand : XtraReportBase
    {
        public override BandKind BandKind => BandKind.DetailReport;
        public int Level { get; set; }
    }

    public class XtraReport : XtraReportBase, ISupportInitialize
    {
        PaperKind paperKind = PaperKind.Letter; float pageWidth, pageHeight; bool landscape;
        public XtraReport() { Dpi = 100f; }
        public ParameterCollection Parameters { get; } = new ParameterCollection();
        public CalculatedFieldCollection CalculatedFields { get; } = new CalculatedFieldCollection();
        public XRControlStyleSheet StyleSheet { get; } = new XRControlStyleSheet();
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        public PaperKind PaperKind { get => paperKind; set { paperKind = value; if (value != PaperKind.Custom) pageWidth = pageHeight = 0; } }
        public int PageWidth { get => (int)(pageWidth > 0 ? pageWidth : PaperSize().Width); set => pageWidth = value; }
        public int PageHeight { get => (int)(pageHeight > 0 ? pageHeight : PaperSize().Height); set => pageHeight = value; }
        public bool Landscape { get => landscape; set => landscape = value; }
        public ReportUnit ReportUnit { get; set; }
        public ScriptLanguage ScriptLanguage { get; set; }
        public float SnapGridSize { get; set; }
        public string Version { get; set; }
        public string DataSourceSchema { get; set; }
        public string DisplayName { get; set; }
        public bool RequestParameters { get; set; } = true;
        public bool ShowPrintMarginsWarning { get; set; } = true;
        public bool ShowPreviewMarginLines { get; set; } = true;
        public bool ShowPrintStatusDialog { get; set; } = true;
        public string PrinterName { get; set; }
        public Watermark Watermark => PrintingSystem.Watermark;
        public PrintingSystem PrintingSystem { get; } = new PrintingSystem();
        public IList Pages { get { if (PrintingSystem.Document.Pages.Count == 0) CreateDocument(); return PrintingSystem.Document.Pages; } }
        public void BeginInit() { }
        public void EndInit() { }

        SizeF PaperSize()
        {
            // the paper size in report units, turned to the orientation of the report
            var pt = Document.ForPaper(paperKind, landscape, null, 72f).PageSize;
            return new SizeF(pt.Width * Dpi / 72f, pt.Height * Dpi / 72f);
        }

        // Lays out the bands with the data: the pages that preview, print and export show.
        public void CreateDocument() { PrintingSystem.Document = new ReportEngine(this).Run(); PrintingSystem.Document.Watermark = Watermark; }
        /// <summary>
        /// The flag is ignored and the pages are always built at once on the calling thread,
        /// whereas DevExpress can build them in the background when it is true.
        /// </summary>
        public void CreateDocument(bool buildPagesInBackground) => CreateDocument();
        Document Doc() { CreateDocument(); return PrintingSystem.Document; }

        public void ShowPreview() => Doc().ShowPreview(null, false);
        public void ShowPreviewDialog() => Doc().ShowPreview(null, true);
        public void Print() => Doc().Print(PrinterName, false);
        public void Print(string printerName) => Doc().Print(string.IsNullOrEmpty(printerName) ? PrinterName : printerName, false);
        public bool? PrintDialog() => Doc().Print(PrinterName, true);
        public void ExportToPdf(string path) => Doc().ExportToPdf(path);
        public void ExportToPdf(Stream stream) => Doc().ExportToPdf(stream);
        public void ExportToXls(string path) => Doc().ExportToSheet(path, false);
        public void ExportToXlsx(string path) => Doc().ExportToSheet(path, true);
        public void ExportToImage(string path) => Doc().ExportToImage(path);

        // Layout files are written by the original end-user designer in its own format, which this stand-in does not read.
        public void LoadLayout(string fileName) => throw new NotSupportedException("This report stand-in cannot read designer layout files: " + fileName);
    }

    // Shows, prints and exports a report (the program's print helper goes through it).
    public class ReportPrintTool : IDisposable
    {
        public ReportPrintTool(XtraReport report) : this(report, true) { }
        public ReportPrintTool(XtraReport report, bool createDocument) { Report = report; }
        public XtraReport Report { get; }
        public PrintingSystem PrintingSystem => Report.PrintingSystem;
        public void Print() => Report.Print();
        public void Print(string printerName) => Report.Print(printerName);
        public bool? PrintDialog() => Report.PrintDialog();
        public void ShowPreview() => Report.ShowPreview();
        public void ShowPreviewDialog() => Report.ShowPreviewDialog();
        public void Dispose() { }
    }

    public static class XtraReportPreviewExtensions
    {
        public static void ShowPreview(this XtraReport report) => report.ShowPreview();
        public static void ShowPreviewDialog(this XtraReport report) => report.ShowPreviewDialog();
        public static void Print(this XtraReport report) => report.Print();
        public static void Print(this XtraReport report, string printerName) => report.Print(printerName);
        public static bool? PrintDialog(this XtraReport report) => report.PrintDialog();
    }
}
