// Stand-in for DevExpress charts (not served here): a chart control that draws its series from their data
// source (bars, lines, or a pie for the pie-like views), prints, and exports a picture or the points.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraCharts
{
    public enum ViewType { Bar, Pie, Pie3D, Doughnut, NestedDoughnut, Funnel3D }
    public enum ScaleType { Auto, Qualitative, Numerical, DateTime }
    public enum SortingMode { None, Ascending, Descending }
    public enum SeriesPointKey { Argument, Value_1, Value_2, Value_3, Value_4 }
    public enum PieExplodeMode { None, All, MinValue, MaxValue, UsePoints, UseFilters, Others }
    public enum DateTimeMeasureUnit { Millisecond, Second, Minute, Hour, Day, Week, Month, Quarter, Year }

    public class SeriesViewBase { internal ViewType Type; }
    public class PieSeriesView : SeriesViewBase
    {
        /// <summary>
        /// Explode settings are stored but never drawn here: slices always touch, whereas
        /// DevExpress pulls the chosen slices out by the given distance.
        /// </summary>
        public PieExplodeMode ExplodeMode { get; set; }
        public int ExplodedDistancePercentage { get; set; }
    }
    public class DoughnutSeriesView : PieSeriesView { }
    public class Pie3DSeriesView : PieSeriesView { }

    public class SeriesLabel { public string TextPattern { get; set; } }

    public class Diagram { }
    /// <summary>
    /// Axis visibility is ignored in this stub, so the value axis and its labels are always drawn,
    /// unlike DevExpress, where False hides the axis.
    /// </summary>
    public class Axis { public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default; }
    public class XYDiagram : Diagram
    {
        public Axis AxisY { get; } = new Axis();
    }
    public class XYDiagram3D : Diagram
    {
        public int ZoomPercent { get; set; } = 100;
        public bool RuntimeRotation { get; set; }
        public bool RuntimeZooming { get; set; }
        public bool RuntimeScrolling { get; set; }
    }
    public class SimpleDiagram : Diagram { }

    public class Legend
    {
        public string Name { get; set; }
        public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default;
    }

    public class ValueDataMemberCollection : Collection<string>
    {
        public void AddRange(string[] members) { Clear(); foreach (var m in members) Add(m); }
        public void AddRange(string member) { AddRange(new[] { member }); }
    }

    public class SeriesPoint
    {
        public SeriesPoint(object argument, params double[] values) { Argument = argument; Values = values; }
        public object Argument { get; }
        public double[] Values { get; }
    }

    public class Series
    {
        ViewType viewType;
        public Series() : this("", ViewType.Bar) { }
        public Series(string name, ViewType viewType) { Name = name; ChangeView(viewType); }
        public string Name { get; set; }
        public SeriesViewBase View { get; set; }
        public void ChangeView(ViewType type)
        {
            viewType = type;
            View = type == ViewType.Pie ? new PieSeriesView() : type == ViewType.Doughnut || type == ViewType.NestedDoughnut ? new DoughnutSeriesView() : type == ViewType.Pie3D ? new Pie3DSeriesView() : new SeriesViewBase();
            View.Type = type;
        }
        public object DataSource { get; set; }
        public string ArgumentDataMember { get; set; }
        public ValueDataMemberCollection ValueDataMembers { get; } = new ValueDataMemberCollection();
        /// <summary>
        /// Scale types are stored but not used here: arguments are always compared and drawn as
        /// text, whereas DevExpress lays out numerical and date-time arguments on a scale.
        /// </summary>
        public ScaleType ArgumentScaleType { get; set; }
        public ScaleType ValueScaleType { get; set; }
        public DefaultBoolean LabelsVisibility { get; set; } = DefaultBoolean.Default;
        public SeriesLabel Label { get; } = new SeriesLabel();
        /// <summary>
        /// This stub never applies the legend or tooltip patterns: the legend shows the series name
        /// or point argument, unlike DevExpress, which formats legend text with this pattern.
        /// </summary>
        public string LegendTextPattern { get; set; }
        public string ToolTipPointPattern { get; set; }
        public SortingMode SeriesPointsSorting { get; set; }
        public SeriesPointKey SeriesPointsSortingKey { get; set; }
        public List<SeriesPoint> Points { get; } = new List<SeriesPoint>();
        internal bool Round => viewType == ViewType.Pie || viewType == ViewType.Pie3D || viewType == ViewType.Doughnut || viewType == ViewType.NestedDoughnut || viewType == ViewType.Funnel3D;
        internal bool ThreeD => viewType.ToString().Contains("3D");

        // The points to draw: those added, or one a row of the data source.
        internal List<SeriesPoint> Data()
        {
            var points = new List<SeriesPoint>(Points);
            IEnumerable rows = DataSource is DataTable t ? t.DefaultView : DataSource is IListSource ls ? ls.GetList() : DataSource as IEnumerable;
            if (rows != null && !string.IsNullOrEmpty(ArgumentDataMember) && ValueDataMembers.Count > 0)
                foreach (var row in rows)
                {
                    var props = TypeDescriptor.GetProperties(row);
                    object arg = props.Find(ArgumentDataMember, true)?.GetValue(row);
                    var v = props.Find(ValueDataMembers[0], true)?.GetValue(row);
                    // A null or DBNull value becomes a point of value 0 here, whereas DevExpress
                    // treats such a row as an empty point rather than a zero.
                    points.Add(new SeriesPoint(arg, v == null || v is DBNull ? 0 : Convert.ToDouble(v)));
                }
            if (SeriesPointsSorting != SortingMode.None)
            {
                Func<SeriesPoint, IComparable> key = p => SeriesPointsSortingKey == SeriesPointKey.Argument ? (IComparable)Convert.ToString(p.Argument) : p.Values.FirstOrDefault();
                points = (SeriesPointsSorting == SortingMode.Ascending ? points.OrderBy(key) : points.OrderByDescending(key)).ToList();
            }
            return points;
        }
    }

    public class SeriesCollection : Collection<Series>
    {
        readonly ChartControl owner;
        internal SeriesCollection(ChartControl owner) { this.owner = owner; }
        public void AddRange(Series[] series) { foreach (var s in series) Add(s); }
        protected override void InsertItem(int index, Series item) { base.InsertItem(index, item); owner.Invalidate(); }
        protected override void ClearItems() { base.ClearItems(); owner.Invalidate(); }
    }

    public class ChartIntervalItem
    {
        public string Caption { get; set; }
        public DateTimeMeasureUnit MeasureUnit { get; set; }
        public int MeasureUnitMultiplier { get; set; } = 1;
    }

    public class ChartControl : Control, ISupportInitialize
    {
        /// <summary>
        /// This fixed palette is used whatever PaletteName holds, whereas DevExpress picks series
        /// and point colours from the named palette.
        /// </summary>
        static readonly Color[] Palette = { Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Coral, Color.CadetBlue, Color.OliveDrab };
        XYDiagram xy = new XYDiagram(); XYDiagram3D xy3d = new XYDiagram3D(); SimpleDiagram simple = new SimpleDiagram();
        public ChartControl() { Series = new SeriesCollection(this); BackColor = Color.White; DoubleBuffered = true; }
        public SeriesCollection Series { get; }
        public Series[] SeriesSerializable { get => Series.ToArray(); set { Series.Clear(); Series.AddRange(value); } }
        public Legend Legend { get; } = new Legend();
        public string PaletteName { get; set; }
        public Diagram Diagram => Series.Count == 0 ? null : Series[0].Round ? simple : Series[0].ThreeD ? (Diagram)xy3d : xy;
        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); Draw(e.Graphics, ClientRectangle); }

        void Draw(Graphics g, Rectangle bounds)
        {
            g.SmoothingMode = SmoothingMode.AntiAlias;
            var series = Series.ToList();
            if (series.Count == 0) return;
            var data = series.Select(s => s.Data()).ToList();
            var font = Font;
            var area = Rectangle.Inflate(bounds, -10, -10);
            bool legend = Legend.Visibility != DefaultBoolean.False;
            // Every round view, Pie3D and Funnel3D included, is drawn here as a flat pie, unlike
            // DevExpress, which draws 3D pies and funnels in their own shapes.
            if (series[0].Round)
            {
                var points = data[0];
                double total = points.Sum(p => Math.Abs(p.Values.FirstOrDefault()));
                if (legend) area.Width = area.Width * 2 / 3;
                int d = Math.Max(10, Math.Min(area.Width, area.Height));
                var pie = new Rectangle(area.X + (area.Width - d) / 2, area.Y + (area.Height - d) / 2, d, d);
                float start = -90;
                for (int i = 0; i < points.Count && total > 0; i++)
                {
                    float sweep = (float)(360 * Math.Abs(points[i].Values.FirstOrDefault()) / total);
                    using (var b = new SolidBrush(Palette[i % Palette.Length])) g.FillPie(b, pie, start, sweep);
                    if (series[0].LabelsVisibility == DefaultBoolean.True)
                    {
                        double mid = (start + sweep / 2) * Math.PI / 180;
                        g.DrawString(Label(series[0], points[i]), font, Brushes.Black, (float)(pie.X + d / 2 + Math.Cos(mid) * d / 3), (float)(pie.Y + d / 2 + Math.Sin(mid) * d / 3));
                    }
                    start += sweep;
                }
                if (series[0].View.Type == ViewType.Doughnut || series[0].View.Type == ViewType.NestedDoughnut)
                    using (var b = new SolidBrush(BackColor)) g.FillEllipse(b, Rectangle.Inflate(pie, -d / 4, -d / 4));
                if (legend) for (int i = 0; i < points.Count; i++) LegendEntry(g, font, Palette[i % Palette.Length], Convert.ToString(points[i].Argument), area.Right + 10, area.Y + i * (font.Height + 4));
                return;
            }
            // bars of every series side by side, on a value axis from zero
            if (legend) area.Width -= 120;
            var args = data.SelectMany(p => p.Select(x => Convert.ToString(x.Argument))).Distinct().ToList();
            double max = Math.Max(0, data.SelectMany(p => p.Select(x => x.Values.FirstOrDefault())).DefaultIfEmpty(0).Max());
            double min = Math.Min(0, data.SelectMany(p => p.Select(x => x.Values.FirstOrDefault())).DefaultIfEmpty(0).Min());
            if (max == min) max = min + 1;
            var plot = Rectangle.FromLTRB(area.Left + 50, area.Top + 5, area.Right, area.Bottom - font.Height - 8);
            g.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom);
            float Y(double v) => (float)(plot.Bottom - (v - min) / (max - min) * plot.Height);
            g.DrawLine(Pens.Gray, plot.Left, Y(0), plot.Right, Y(0));
            for (int k = 0; k <= 4; k++)
            {
                double v = min + (max - min) * k / 4;
                g.DrawString(v.ToString("G4"), font, Brushes.Black, area.Left, Y(v) - font.Height / 2);
            }
            float slot = args.Count == 0 ? 0 : (float)plot.Width / args.Count, bar = slot * 0.8f / series.Count;
            for (int a = 0; a < args.Count; a++)
            {
                var size = g.MeasureString(args[a], font);
                g.DrawString(args[a], font, Brushes.Black, plot.Left + slot * a + (slot - size.Width) / 2, plot.Bottom + 4);
                for (int s = 0; s < series.Count; s++)
                {
                    var p = data[s].FirstOrDefault(x => Convert.ToString(x.Argument) == args[a]);
                    if (p == null) continue;
                    double v = p.Values.FirstOrDefault();
                    var r = RectangleF.FromLTRB(plot.Left + slot * a + slot * 0.1f + bar * s, Math.Min(Y(v), Y(0)), plot.Left + slot * a + slot * 0.1f + bar * (s + 1), Math.Max(Y(v), Y(0)));
                    using (var b = new SolidBrush(Palette[s % Palette.Length])) g.FillRectangle(b, r);
                    if (series[s].LabelsVisibility == DefaultBoolean.True) g.DrawString(Label(series[s], p), font, Brushes.Black, r.X, r.Y - font.Height);
                }
            }
            if (legend) for (int s = 0; s < series.Count; s++) LegendEntry(g, font, Palette[s % Palette.Length], series[s].Name, area.Right + 10, area.Y + s * (font.Height + 4));
        }

        static void LegendEntry(Graphics g, Font font, Color color, string text, int x, int y)
        {
            using (var b = new SolidBrush(color)) g.FillRectangle(b, x, y + 2, font.Height - 4, font.Height - 4);
            g.DrawString(text, font, Brushes.Black, x + font.Height, y);
        }

        // {A} argument, {V} value, {S} series name
        static string Label(Series s, SeriesPoint p)
        {
            // Only the exact tokens {A}, {V} and {S} are replaced here; DevExpress also reads
            // forms such as {VP} or {V:N2}, which this stub leaves as literal text.
            string pattern = string.IsNullOrEmpty(s.Label.TextPattern) ? "{V}" : s.Label.TextPattern;
            return pattern.Replace("{A}", Convert.ToString(p.Argument)).Replace("{V}", p.Values.FirstOrDefault().ToString("G")).Replace("{S}", s.Name);
        }

        Bitmap Picture()
        {
            var size = Width > 0 && Height > 0 ? Size : new Size(800, 500);
            var bmp = new Bitmap(size.Width, size.Height);
            using (var g = Graphics.FromImage(bmp)) { g.Clear(BackColor); Draw(g, new Rectangle(Point.Empty, size)); }
            return bmp;
        }

        PrintingSystem Printed()
        {
            var link = new PrintableComponentLink { Component = this, Landscape = true };
            link.CreateDocument();
            return link.PrintingSystem;
        }

        public void ShowPrintPreview() => Printed().ShowPreview();
        public void Print() => Printed().Print();
        public void ExportToPdf(string path) => Printed().ExportToPdf(path);
        public void ExportToImage(string path, ImageFormat format) { using (var bmp = Picture()) bmp.Save(path, format); }
        public void ExportToXls(string path) => ExportPoints(path, false);
        public void ExportToXlsx(string path) => ExportPoints(path, true);

        // The points of every series: a column of arguments and one of values a series.
        void ExportPoints(string path, bool xlsx)
        {
            NPOI.SS.UserModel.IWorkbook book = xlsx ? new NPOI.XSSF.UserModel.XSSFWorkbook() : (NPOI.SS.UserModel.IWorkbook)new NPOI.HSSF.UserModel.HSSFWorkbook();
            var sheet = book.CreateSheet("Chart");
            int r = 0;
            foreach (var s in Series)
            {
                var head = sheet.CreateRow(r++); head.CreateCell(0).SetCellValue(s.Name ?? "");
                foreach (var p in s.Data()) { var row = sheet.CreateRow(r++); row.CreateCell(0).SetCellValue(Convert.ToString(p.Argument)); row.CreateCell(1).SetCellValue(p.Values.FirstOrDefault()); }
            }
            using (var fs = File.Create(path)) book.Write(fs);
        }

        string PngBase64() { using (var bmp = Picture()) using (var ms = new MemoryStream()) { bmp.Save(ms, ImageFormat.Png); return Convert.ToBase64String(ms.ToArray()); } }
        public void ExportToHtml(string path) => File.WriteAllText(path, "<html><body><img src=\"data:image/png;base64," + PngBase64() + "\"/></body></html>");
        public void ExportToMht(string path) => File.WriteAllText(path, "MIME-Version: 1.0\r\nContent-Type: multipart/related; boundary=\"chart\"\r\n\r\n--chart\r\nContent-Type: text/html\r\n\r\n<html><body><img src=\"chart.png\"/></body></html>\r\n--chart\r\nContent-Type: image/png\r\nContent-Transfer-Encoding: base64\r\nContent-Location: chart.png\r\n\r\n" + PngBase64() + "\r\n--chart--\r\n");
        public void ExportToRtf(string path)
        {
            byte[] png; using (var bmp = Picture()) using (var ms = new MemoryStream()) { bmp.Save(ms, ImageFormat.Png); png = ms.ToArray(); }
            var hex = new StringBuilder(); foreach (var b in png) hex.Append(b.ToString("x2"));
            File.WriteAllText(path, "{\\rtf1\\ansi{\\pict\\pngblip\\picw" + Width + "\\pich" + Height + " " + hex + "}}");
        }
    }
}
