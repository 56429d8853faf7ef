// Stand-in for DevExpress reports (not served here): a plain report renderer. It walks the rows of the
// report's DataSource, prints the bands top to bottom (report header, group headers, detail, detail reports,
// group footers, report footer; page header, footer and margins on each page), fills the controls from
// their bindings, expressions and summaries, and breaks pages where a band does not fit.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    /// <summary>
    /// Run opens the first page, hands the root rows to PrintReportBase and closes the last page.
    /// PrintReportBase walks the rows, groups and nested detail reports and passes each band to
    /// PrintBand. PrintBand shares the current page, the running y and the page's rows with NewPage
    /// and FinishPage, so pages are started and closed only through those two. Each band is laid
    /// out into bricks by Layout and LayoutControl, whose bound values come from Bindings,
    /// RowContext.Field and Summarize. DevExpress can split a band's content across pages, but here
    /// a band is placed whole: it moves to a fresh page when it does not fit, and a band taller
    /// than a page runs past the bottom.
    /// </summary>
    internal class ReportEngine
    {
        // The row a band is printed for, and the rows a summary of that band runs over.
        internal class RowContext
        {
            public ReportEngine Engine; public XtraReportBase Base; public IList Rows; public int Index; public RowContext Parent;
            public BandKind Kind = BandKind.Detail; public int GroupStart, GroupEnd;
            public UI.SummaryRunning? SummaryRunning;  // the rows that Sum(), sumSum()... of an expression run over
            public object Row => Index >= 0 && Index < Rows.Count ? Rows[Index] : null;
            public RowContext At(int i) => new RowContext { Engine = Engine, Base = Base, Rows = Rows, Index = i, Parent = Parent, Kind = BandKind.Detail };

            public object Field(string name)
            {
                name = name.Trim().TrimStart('[').TrimEnd(']');
                var report = Engine.report;
                if (name.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase)) return report.Parameters[name.Substring(11)]?.Value;
                // a calculated field; one that names itself reads the row's field of that name
                var calc = report.CalculatedFields.FirstOrDefault(f => string.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase));
                if (calc != null && Engine.calculating.Add(calc))
                    try { return Expression.Evaluate(calc.Expression, this); }
                    catch (Exception ex) when (Expression.IsEvaluationError(ex)) { return null; }  // as an expression binding that fails
                    finally { Engine.calculating.Remove(calc); }
                for (var c = this; c != null; c = c.Parent)
                    if (TryValue(c.Row, c.Base, name, out var v)) return v;
                return null;
            }

            bool TryValue(object row, XtraReportBase rb, string name, out object value)
            {
                value = null;
                var candidates = new List<string> { name };
                for (int dot = name.IndexOf('.'); dot >= 0; dot = name.IndexOf('.', dot + 1)) candidates.Add(name.Substring(dot + 1));
                if (row is DataRowView drv)
                {
                    foreach (var n in candidates)
                        if (drv.Row.Table.Columns.Contains(n)) { value = drv.Row.RowState == DataRowState.Detached ? null : drv[n]; return true; }
                    // "Table.Column" naming another table of the DataSet: its first row
                    int d = name.LastIndexOf('.');
                    var ds = drv.Row.Table.DataSet;
                    if (d > 0 && ds != null)
                    {
                        string table = name.Substring(0, d).Split('.').Last(), col = name.Substring(d + 1);
                        if (drv.Row.Table.ParentRelations.Contains(table) && drv.Row.GetParentRow(table) is DataRow parent && parent.Table.Columns.Contains(col)) { value = parent[col]; return true; }
                        if (ds.Tables.Contains(table) && ds.Tables[table].Columns.Contains(col)) { value = ds.Tables[table].Rows.Count > 0 ? ds.Tables[table].Rows[0][col] : null; return true; }
                    }
                    return false;
                }
                if (row == null) return false;
                var props = TypeDescriptor.GetProperties(row);
                foreach (var n in candidates)
                    if (props.Find(n, true) is PropertyDescriptor p) { value = p.GetValue(row); return true; }
                if (row is IDictionary dict) foreach (var n in candidates) if (dict.Contains(n)) { value = dict[n]; return true; }
                return false;
            }

            // The rows that a summary running over a report, a group or a page takes in at this point.
            public IEnumerable<RowContext> Scope(UI.SummaryRunning running)
            {
                if (Rows.Count == 0) return Enumerable.Empty<RowContext>();
                bool detail = Kind == BandKind.Detail;
                switch (running)
                {
                    case UI.SummaryRunning.None: return Row == null ? Enumerable.Empty<RowContext>() : new[] { this };
                    case UI.SummaryRunning.Page: return Engine.pageRows.Where(r => r.Base == Base && (!detail || r.Index < Index)).Concat(detail ? new[] { this } : new RowContext[0]);
                    case UI.SummaryRunning.Group:
                        if (detail) return Range(Engine.InnermostGroupStart(this), Index + 1);
                        return Range(GroupStart, GroupEnd);
                    default: return detail ? Range(0, Index + 1) : Range(0, Rows.Count);
                }
            }
            IEnumerable<RowContext> Range(int from, int to) { for (int i = Math.Max(0, from); i < Math.Min(to, Rows.Count); i++) yield return At(i); }
        }

        readonly XtraReport report;
        Document doc; Page page, reportFooterOnPage;
        float y, bottomLimit;
        bool pageHasBody, breakPending;
        readonly List<RowContext> pageRows = new List<RowContext>();
        readonly HashSet<CalculatedField> calculating = new HashSet<CalculatedField>();
        readonly Dictionary<XtraReportBase, int[]> innermostGroupStarts = new Dictionary<XtraReportBase, int[]>();
        readonly List<(GroupHeaderBand band, RowContext ctx)> repeatedHeaders = new List<(GroupHeaderBand, RowContext)>();
        readonly Dictionary<Band, int> entries = new Dictionary<Band, int>();

        public ReportEngine(XtraReport report) { this.report = report; }

        public Document Run()
        {
            doc = Document.ForPaper(report.PaperKind, report.Landscape, report.Margins, report.Dpi, report.PageWidth, report.PageHeight);
            var root = new RowContext { Engine = this, Base = report, Rows = Rows(report, report.DataSource, null), Index = -1 };
            NewPage(root);
            PrintReportBase(report, root.Rows, null);
            FinishPage(root);
            return doc;
        }

        static T Band<T>(XtraReportBase rb) where T : Band => rb.Bands.OfType<T>().FirstOrDefault(b => b.GetType() == typeof(T) || b is T);

        // ---- data ----

        internal static IList Rows(XtraReportBase rb, object dataSource, RowContext parent)
        {
            string member = rb.DataMember ?? "";
            object list = null;
            if (rb is DetailReportBand && rb.DataSource == null)
            {
                // a detail report over the parent row's related rows, or over another table of the DataSet
                string last = member.Split('.').Last();
                if (parent?.Row is DataRowView prow && prow.Row.Table.ChildRelations.Contains(last)) list = prow.CreateChildView(last);
                else if (dataSource is DataSet ds && ds.Tables.Contains(last)) list = ds.Tables[last].DefaultView;
                else return new ArrayList();
            }
            else list = Resolve(rb.DataSource ?? dataSource, member);
            var rows = new ArrayList();
            if (list == null) { for (int i = 0; i < rb.ReportPrintOptions.DetailCountOnEmptyDataSource; i++) rows.Add(null); return rows; }  // no data source
            foreach (var r in (IEnumerable)list) rows.Add(r);
            if (!string.IsNullOrEmpty(rb.FilterString))
            {
                var ctx = new RowContext { Rows = rows, Base = rb, Parent = parent };
                var kept = new ArrayList();
                for (int i = 0; i < rows.Count; i++) { ctx.Index = i; if (Expression.Truth(Expression.Evaluate(rb.FilterString, ctx))) kept.Add(rows[i]); }
                rows = kept;
            }
            return rows;
        }

        static object Resolve(object source, string member)
        {
            if (source is DataSet ds)
            {
                if (ds.Tables.Count == 0) return new object[0];
                string table = member.Split('.')[0];
                return (string.IsNullOrEmpty(table) || !ds.Tables.Contains(table) ? ds.Tables[0] : ds.Tables[table]).DefaultView;
            }
            if (source is DataTable dt) return dt.DefaultView;
            if (source is IListSource ls) return ls.GetList();
            if (source is string) return new[] { source };
            return source as IEnumerable ?? (source == null ? null : new[] { source });
        }

        // Sorts the rows by the group fields (outer groups first) and the detail band's sort fields.
        void Sort(XtraReportBase rb, IList rows, List<GroupHeaderBand> headers, RowContext parent)
        {
            var fields = headers.SelectMany(h => h.GroupFields).Concat(Band<DetailBand>(rb)?.SortFields ?? Enumerable.Empty<GroupField>()).Where(f => f.SortOrder != XRColumnSortOrder.None && !string.IsNullOrEmpty(f.FieldName)).ToList();
            if (fields.Count == 0 || rows.Count < 2) return;
            var ctx = new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent };
            var keyed = Enumerable.Range(0, rows.Count).Select(i => { ctx.Index = i; return (row: rows[i], keys: fields.Select(f => ctx.Field(f.FieldName)).ToArray(), i); }).ToList();
            keyed.Sort((a, b) =>
            {
                for (int k = 0; k < fields.Count; k++)
                {
                    int c = Expression.Compare(a.keys[k], b.keys[k]);
                    if (c != 0) return fields[k].SortOrder == XRColumnSortOrder.Descending ? -c : c;
                }
                return a.i.CompareTo(b.i);
            });
            for (int i = 0; i < rows.Count; i++) rows[i] = keyed[i].row;
        }

        internal int InnermostGroupStart(RowContext ctx) => innermostGroupStarts.TryGetValue(ctx.Base, out var s) && ctx.Index >= 0 && ctx.Index < s.Length ? s[ctx.Index] : 0;

        // ---- bands ----

        void PrintReportBase(XtraReportBase rb, IList rows, RowContext parent)
        {
            var headers = rb.Bands.OfType<GroupHeaderBand>().OrderByDescending(h => h.Level).ToList();   // outer first
            var footers = rb.Bands.OfType<GroupFooterBand>().ToList();
            Sort(rb, rows, headers, parent);
            var ctx = new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent, Index = -1 };
            // where each group starts and ends, for every level
            var keys = headers.Select(h => new object[rows.Count][]).ToArray();
            for (int i = 0; i < rows.Count; i++) { ctx.Index = i; for (int l = 0; l < headers.Count; l++) keys[l][i] = headers[l].GroupFields.Select(f => ctx.Field(f.FieldName)).ToArray(); }
            bool NewGroup(int l, int i) { if (i == 0 || i >= rows.Count) return true; for (int k = 0; k <= l; k++) if (!keys[k][i].SequenceEqual(keys[k][i - 1], ValueComparer.Instance)) return true; return false; }
            int GroupEnd(int l, int i) { int j = i + 1; while (j < rows.Count && !NewGroup(l, j)) j++; return j; }
            int GroupStart(int l, int i) { int j = i; while (j > 0 && !NewGroup(l, j)) j--; return j; }
            innermostGroupStarts[rb] = Enumerable.Range(0, rows.Count).Select(i => headers.Count == 0 ? 0 : GroupStart(headers.Count - 1, i)).ToArray();

            var whole = new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent, Index = rows.Count > 0 ? 0 : -1, Kind = BandKind.ReportHeader, GroupStart = 0, GroupEnd = rows.Count };
            if (rows.Count == 0 && !rb.ReportPrintOptions.PrintOnEmptyDataSource) return;
            PrintBand(Band<ReportHeaderBand>(rb), whole);
            if (rb == report && doc.Pages.Count == 1 && Band<ReportHeaderBand>(rb) is Band rh && rh.Visible) PageHeader(whole);
            var detail = Band<DetailBand>(rb);
            var detailReports = rb.Bands.OfType<DetailReportBand>().OrderBy(d => d.Level).ToList();
            for (int i = 0; i < rows.Count; i++)
            {
                for (int l = 0; l < headers.Count; l++)
                    if (NewGroup(l, i))
                    {
                        var hctx = new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent, Index = i, Kind = BandKind.GroupHeader, GroupStart = i, GroupEnd = GroupEnd(l, i) };
                        repeatedHeaders.RemoveAll(r => r.band == headers[l] || headers.IndexOf(r.band) > l);
                        PrintBand(headers[l], hctx);
                        if (headers[l].RepeatEveryPage) repeatedHeaders.Add((headers[l], hctx));
                    }
                var dctx = new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent, Index = i };
                PrintBand(detail, dctx);
                pageRows.Add(dctx);
                foreach (var d in detailReports) if (d.Visible) PrintReportBase(d, Rows(d, report.DataSource, dctx), dctx);
                for (int l = headers.Count - 1; l >= 0; l--)
                    if (NewGroup(l, i + 1))
                    {
                        var footer = footers.FirstOrDefault(f => f.Level == headers[l].Level);
                        PrintBand(footer, new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent, Index = i, Kind = BandKind.GroupFooter, GroupStart = GroupStart(l, i), GroupEnd = i + 1 });
                        repeatedHeaders.RemoveAll(r => r.band == headers[l]);
                    }
                    else break;
                // footers without a header of their level close every row's group
                foreach (var f in footers.Where(f => headers.All(h => h.Level != f.Level)))
                    PrintBand(f, new RowContext { Engine = this, Base = rb, Rows = rows, Parent = parent, Index = i, Kind = BandKind.GroupFooter, GroupStart = i, GroupEnd = i + 1 });
            }
            whole.Kind = BandKind.ReportFooter; whole.Index = rows.Count - 1;
            PrintBand(Band<ReportFooterBand>(rb), whole);
            if (rb == report) reportFooterOnPage = page;
        }

        float K(XRControl c) => 72f / (c.Dpi > 0 ? c.Dpi : report.Dpi);

        void NewPage(RowContext ctx)
        {
            page = doc.AddPage();
            pageRows.Clear();
            var top = Band<TopMarginBand>(report);
            if (top != null) Place(Layout(top, ctx, doc.MarginTop), 0);
            y = doc.MarginTop;
            var footer = Band<PageFooterBand>(report);
            bottomLimit = doc.PageSize.Height - doc.MarginBottom - (footer != null && footer.Visible ? footer.HeightF * K(footer) : 0);
            // on the first page the page header follows the report header
            var reportHeader = Band<ReportHeaderBand>(report);
            if (doc.Pages.Count > 1 || reportHeader == null || !reportHeader.Visible) PageHeader(ctx);
            foreach (var (band, hctx) in repeatedHeaders.ToList()) { var (bricks, h) = Layout(band, hctx, float.MaxValue); Place(bricks, y); y += h; }
            pageHasBody = false;
        }

        void PageHeader(RowContext ctx)
        {
            var header = Band<PageHeaderBand>(report);
            if (header == null || !header.Visible) return;
            if (doc.Pages.Count == 1 && Band<ReportHeaderBand>(report) is Band rh && rh.Visible && (header.PrintOn == PrintOnPages.NotWithReportHeader || header.PrintOn == PrintOnPages.NotWithReportHeaderAndReportFooter)) return;
            var (bricks, h) = Layout(header, Kind(ctx, BandKind.PageHeader), float.MaxValue);
            Place(bricks, y); y += h;
        }

        void FinishPage(RowContext ctx)
        {
            var footer = Band<PageFooterBand>(report);
            bool skip = (footer?.PrintOn == PrintOnPages.NotWithReportFooter || footer?.PrintOn == PrintOnPages.NotWithReportHeaderAndReportFooter) && reportFooterOnPage == page
                || (footer?.PrintOn == PrintOnPages.NotWithReportHeader || footer?.PrintOn == PrintOnPages.NotWithReportHeaderAndReportFooter) && doc.Pages.Count == 1 && Band<ReportHeaderBand>(report) != null;
            if (footer != null && footer.Visible && !skip) Place(Layout(footer, Kind(ctx, BandKind.PageFooter), float.MaxValue).bricks, doc.PageSize.Height - doc.MarginBottom - footer.HeightF * K(footer));
            var bottom = Band<BottomMarginBand>(report);
            if (bottom != null) Place(Layout(bottom, Kind(ctx, BandKind.BottomMargin), doc.MarginBottom).bricks, doc.PageSize.Height - doc.MarginBottom);
        }

        static RowContext Kind(RowContext c, BandKind kind) => new RowContext { Engine = c.Engine, Base = c.Base, Rows = c.Rows, Index = c.Index, Parent = c.Parent, Kind = kind, GroupStart = 0, GroupEnd = c.Rows.Count };

        void PrintBand(Band band, RowContext ctx)
        {
            if (band == null || !band.Visible) return;
            entries.TryGetValue(band, out int entry); entries[band] = entry + 1;
            bool firstEntry = entry == 0;
            if (breakPending || (pageHasBody && (band.PageBreak == PageBreak.BeforeBand || (band.PageBreak == PageBreak.BeforeBandExceptFirstEntry && !firstEntry))))
            { breakPending = false; FinishPage(ctx); NewPage(ctx); }
            var (bricks, h) = Layout(band, ctx, float.MaxValue);
            if (y + h > bottomLimit && pageHasBody) { FinishPage(ctx); NewPage(ctx); (bricks, h) = Layout(band, ctx, float.MaxValue); }  // again: page summaries restart
            Place(bricks, y);
            y += h; pageHasBody |= h > 0;
            // AfterBandExceptLastEntry sets a pending break after every entry here, the last one
            // included, whereas DevExpress leaves out the break after a band's last entry. The
            // pending break is taken only when a later band prints, so nothing follows the
            // report's final band.
            if (band.PageBreak == PageBreak.AfterBand || band.PageBreak == PageBreak.AfterBandExceptLastEntry) breakPending = true;
        }

        void Place((List<Brick> bricks, float h) laid, float top) => Place(laid.bricks, top);
        void Place(List<Brick> bricks, float top)
        {
            foreach (var b in bricks) { b.Rect.Offset(doc.MarginLeft, top); page.Bricks.Add(b); }
        }

        // Lays out a band's controls from its top; a control that grows pushes down those below it.
        (List<Brick> bricks, float h) Layout(Band band, RowContext ctx, float maxHeight)
        {
            var bricks = new List<Brick>();
            float bottom = LayoutChildren(band.Controls, ctx, 0, 0, bricks);
            float h = Math.Max(band.HeightF * K(band), bottom);
            return (bricks, Math.Min(h, maxHeight));
        }

        float LayoutChildren(IEnumerable<XRControl> controls, RowContext ctx, float ox, float oy, List<Brick> bricks)
        {
            float bottom = 0;
            var grown = new List<(float origBottom, float delta)>();
            foreach (var c in controls.Where(c => !(c is Band)).OrderBy(c => c.TopF))
            {
                float k = K(c), top = c.TopF * k;
                float shift = grown.Where(g => g.origBottom <= top + 0.5f).Select(g => g.delta).DefaultIfEmpty(0).Max();
                float h = LayoutControl(c, ctx, ox + c.LeftF * k, oy + top + shift, bricks);
                if (h < 0) continue;
                grown.Add((top + c.HeightF * k, shift + h - c.HeightF * k));
                bottom = Math.Max(bottom, top + shift + h);
            }
            return bottom;
        }

        // Adds the bricks of one control at (x, y) and returns its height in points (-1 when hidden).
        float LayoutControl(XRControl c, RowContext ctx, float x, float y, List<Brick> bricks)
        {
            float k = K(c), w = c.WidthF * k, h = c.HeightF * k;
            var props = Bindings(c, ctx);
            if (props.TryGetValue("Visible", out var vis) ? !Expression.Truth(vis) : !c.Visible) return -1;
            switch (c)
            {
                case XRTable table:
                {
                    double rw = table.Rows.Sum(r => r.Weight > 0 ? r.Weight : 1);
                    float ry = y;
                    foreach (var row in table.Rows)
                    {
                        if (!row.Visible) continue;
                        float rh = (float)(h * (row.Weight > 0 ? row.Weight : 1) / rw);
                        var cells = row.Cells.Where(cell => cell.Visible).ToList();
                        double cw = cells.Sum(cell => cell.Weight > 0 ? cell.Weight : 1);
                        // a row is as high as its highest cell
                        var rowBricks = new List<(XRTableCell cell, Brick b, List<Brick> inner)>();
                        float cx = x, rowH = rh;
                        foreach (var cell in cells)
                        {
                            float cellW = (float)(w * (cell.Weight > 0 ? cell.Weight : 1) / cw);
                            var b = TextBrick(cell, ctx, new RectangleF(cx, ry, cellW, rh), Bindings(cell, ctx));
                            var inner = new List<Brick>();
                            float innerBottom = LayoutChildren(cell.Controls, ctx, cx, ry, inner);
                            rowH = Math.Max(rowH, Math.Max(b.Rect.Height, innerBottom));
                            rowBricks.Add((cell, b, inner));
                            cx += cellW;
                        }
                        foreach (var (cell, b, inner) in rowBricks) { b.Rect.Height = rowH; bricks.Add(b); bricks.AddRange(inner); }
                        ry += rowH;
                    }
                    return Math.Max(ry - y, 0);
                }
                case XRPanel panel:
                {
                    var frame = Frame(panel, new RectangleF(x, y, w, h));
                    bricks.Add(frame);
                    float inner = LayoutChildren(panel.Controls, ctx, x, y, bricks);
                    if (panel.CanGrow && inner > h) h = inner;
                    frame.Rect.Height = h;
                    return h;
                }
                case XRLine line:
                    bricks.Add(new Brick { Rect = new RectangleF(x, y, w, h), IsLine = true, LineWidth = line.LineWidth, LineStyle = line.LineStyle, ForeColor = line.ForeColor });
                    return h;
                case XRPictureBox pic:
                {
                    var b = Frame(pic, new RectangleF(x, y, w, h));
                    b.Image = props.TryGetValue("Image", out var img) ? ToImage(img) : pic.Image;
                    b.Sizing = pic.Sizing;
                    bricks.Add(b);
                    return h;
                }
                default:
                {
                    var b = TextBrick(c, ctx, new RectangleF(x, y, w, h), props);
                    bricks.Add(b);
                    return b.Rect.Height;
                }
            }
        }

        static Image ToImage(object v)
        {
            if (v is Image i) return i;
            if (v is byte[] bytes && bytes.Length > 0) try { return Image.FromStream(new System.IO.MemoryStream(bytes)); } catch (ArgumentException) { }
            return null;
        }

        Brick Frame(XRControl c, RectangleF r)
        {
            var pad = c.Padding;
            return new Brick { Rect = r, BackColor = c.BackColor, Borders = c.Borders, BorderColor = c.BorderColor, BorderWidth = c.BorderWidth, BorderDashStyle = c.BorderDashStyle, PadLeft = pad.Pt(pad.Left), PadRight = pad.Pt(pad.Right), PadTop = pad.Pt(pad.Top), PadBottom = pad.Pt(pad.Bottom) };
        }

        Brick TextBrick(XRControl c, RowContext ctx, RectangleF r, Dictionary<string, object> props)
        {
            var b = Frame(c, r);
            b.Font = c.Font; b.ForeColor = props.TryGetValue("ForeColor", out var fc) && fc is Color fcol ? fcol : c.ForeColor;
            if (props.TryGetValue("BackColor", out var bc) && bc is Color bcol) b.BackColor = bcol;
            b.Alignment = c.TextAlignment; b.WordWrap = c.WordWrap || c.Multiline;
            if (c is XRPageInfo pi)
            {
                string fmt = pi.TextFormatString;
                var now = DateTime.Now; string user = Environment.UserName;
                switch (pi.PageInfo)
                {
                    case PageInfo.DateTime: b.Text = Format(now, fmt, null); break;
                    case PageInfo.UserName: b.Text = Format(user, fmt, null); break;
                    case PageInfo.None: b.Text = pi.Text; break;
                    case PageInfo.Number: b.PageText = (n, total) => Format(n, fmt, null); break;
                    // Every page info kind other than the four above gets the page number and the
                    // total. Kinds that DevExpress prints differently, such as roman page numbers,
                    // therefore come out as number and total here.
                    default: b.PageText = (n, total) => string.IsNullOrEmpty(fmt) ? n + " / " + total : SafeFormat(fmt, n, total); break;
                }
                return b;
            }
            if (c is XRCheckBox cb) b.Check = props.TryGetValue("Checked", out var chk) ? (Expression.Truth(chk) ? CheckBoxState.Checked : CheckBoxState.Unchecked) : cb.CheckBoxState;
            if (props.TryGetValue("Text", out var value)) { b.Value = value; b.Text = value as string; }
            else b.Text = c.Text;
            if (c is XRBarCode bar && !string.IsNullOrEmpty(b.Text)) { b.Image = bar.Symbology.Draw(b.Text); b.Sizing = ImageSizeMode.ZoomImage; if (!bar.ShowText) b.Text = null; else b.Alignment = TextAlignment.BottomCenter; }
            if (c.CanGrow || c.CanShrink)
            {
                float innerW = r.Width - b.PadLeft - b.PadRight;
                float need = string.IsNullOrEmpty(b.Text) ? 0 : Document.Measure(b.Text, b.Font, innerW, b.WordWrap).Height + b.PadTop + b.PadBottom;
                if (c.CanGrow && need > r.Height) b.Rect.Height = need;
                if (c.CanShrink && need < r.Height) b.Rect.Height = need;
            }
            return b;
        }

        static string SafeFormat(string fmt, params object[] args)
        {
            try { return string.Format(CultureInfo.CurrentCulture, fmt, args); } catch (FormatException) { return fmt; }
        }

        internal static string Format(object value, string fmt, string nullText)
        {
            if (value == null || value is DBNull) return nullText ?? "";
            if (string.IsNullOrEmpty(fmt)) return Convert.ToString(value, CultureInfo.CurrentCulture);
            if (fmt.Contains("{0")) return SafeFormat(fmt, value);
            return value is IFormattable f ? f.ToString(fmt, CultureInfo.CurrentCulture) : value.ToString();
        }

        // The values of a control's bound properties for this row: "Text" is set formatted.
        Dictionary<string, object> Bindings(XRControl c, RowContext ctx)
        {
            var props = new Dictionary<string, object>();
            var label = c as XRLabel;
            var summary = label?.Summary;
            bool summed = summary != null && summary.Running != SummaryRunning.None;
            string bindingFormat = null;
            object text = null; bool hasText = false;
            foreach (var b in c.DataBindings)
            {
                object v;
                if (b.Parameter != null) v = b.Parameter.Value;
                else if (summed) v = Summarize(summary, ctx, r => r.Field(b.DataMember ?? ""));
                else v = ctx.Field(b.DataMember ?? "");
                string prop = Property(c, b.PropertyName);
                if (prop == "Text") { text = v; hasText = true; bindingFormat = b.FormatString; }
                else props[prop] = v;
            }
            foreach (var e in c.ExpressionBindings)
            {
                if (string.IsNullOrEmpty(e.Expression)) continue;
                object v;
                try
                {
                    v = summed && Property(c, e.PropertyName) == "Text" && !Expression.HasAggregate(e.Expression)
                        ? Summarize(summary, ctx, r => Expression.Evaluate(e.Expression, r))
                        : Expression.Evaluate(e.Expression, Summed(ctx, summed ? summary.Running : (SummaryRunning?)null));
                }
                catch (Exception ex) when (Expression.IsEvaluationError(ex)) { v = null; }
                string prop = Property(c, e.PropertyName);
                if (prop == "Text") { text = v; hasText = true; }
                else props[prop] = v;
            }
            if (!hasText && summed && (summary.Func == SummaryFunc.RecordNumber || summary.Func == SummaryFunc.Count))
            { text = Summarize(summary, ctx, r => 1); hasText = true; }
            if (hasText)
            {
                string fmt = summed ? summary.FormatString ?? c.TextFormatString ?? bindingFormat : bindingFormat ?? c.TextFormatString;
                props["Text"] = Format(text, fmt, c.NullValueText);
            }
            return props;
        }

        static RowContext Summed(RowContext c, SummaryRunning? running) => running == null ? c : new RowContext { Engine = c.Engine, Base = c.Base, Rows = c.Rows, Index = c.Index, Parent = c.Parent, Kind = c.Kind, GroupStart = c.GroupStart, GroupEnd = c.GroupEnd, SummaryRunning = running };

        // The property a binding sets; hidden or unknown names set what the control shows.
        static string Property(XRControl c, string name)
        {
            switch (name)
            {
                case "Visible": case "ForeColor": case "BackColor": case "Checked": case "Image": case "ImageSource": return name == "ImageSource" ? "Image" : name;
                case "CheckState": case "CheckBoxState": return "Checked";
                default: return c is XRPictureBox ? "Image" : c is XRCheckBox && name != "Text" ? "Checked" : "Text";
            }
        }

        internal object Summarize(XRSummary s, RowContext ctx, Func<RowContext, object> value)
        {
            var scope = ctx.Scope(s.Running).ToList();
            return Aggregate(s.Func, scope.Select(value).ToList(), ctx, value, s.IgnoreNullValues);
        }

        internal static object Aggregate(SummaryFunc func, List<object> values, RowContext ctx, Func<RowContext, object> value, bool ignoreNulls)
        {
            var present = values.Where(v => v != null && !(v is DBNull)).ToList();
            var nums = present.Select(Expression.ToNumber).Where(n => n.HasValue).Select(n => n.Value).ToList();
            switch (func)
            {
                case SummaryFunc.Count: return ignoreNulls ? present.Count : values.Count;
                case SummaryFunc.RecordNumber: return values.Count;
                case SummaryFunc.DCount: return present.Distinct(ValueComparer.Instance).Count();
                case SummaryFunc.Sum: case SummaryFunc.RunningSum: return nums.Sum();
                case SummaryFunc.DSum: return nums.Distinct().Sum();
                case SummaryFunc.Avg: return nums.Count == 0 ? (object)null : nums.Average();
                case SummaryFunc.DAvg: return nums.Count == 0 ? (object)null : nums.Distinct().Average();
                case SummaryFunc.Min: return present.Count == 0 ? null : present.Aggregate((a, b) => Expression.Compare(a, b) <= 0 ? a : b);
                case SummaryFunc.Max: return present.Count == 0 ? null : present.Aggregate((a, b) => Expression.Compare(a, b) >= 0 ? a : b);
                case SummaryFunc.Median:
                {
                    if (nums.Count == 0) return null;
                    var s = nums.OrderBy(n => n).ToList();
                    return s.Count % 2 == 1 ? s[s.Count / 2] : (s[s.Count / 2 - 1] + s[s.Count / 2]) / 2;
                }
                case SummaryFunc.Percentage:
                {
                    decimal total = nums.Sum();
                    var own = Expression.ToNumber(value(ctx));
                    return total == 0 || !own.HasValue ? (object)null : own.Value / total;
                }
                case SummaryFunc.Var: case SummaryFunc.VarP: case SummaryFunc.StdDev: case SummaryFunc.StdDevP:
                case SummaryFunc.DVar: case SummaryFunc.DVarP: case SummaryFunc.DStdDev: case SummaryFunc.DStdDevP:
                {
                    var d = (func.ToString().StartsWith("D") ? nums.Distinct() : nums).Select(n => (double)n).ToList();
                    bool population = func.ToString().EndsWith("P");
                    if (d.Count < (population ? 1 : 2)) return null;
                    double mean = d.Average(), var = d.Sum(v => (v - mean) * (v - mean)) / (population ? d.Count : d.Count - 1);
                    return func.ToString().Contains("StdDev") ? Math.Sqrt(var) : var;
                }
                default: return null;  // a custom summary is filled by events the program does not handle
            }
        }
    }

    internal class ValueComparer : IEqualityComparer<object>
    {
        public static readonly ValueComparer Instance = new ValueComparer();
        public new bool Equals(object a, object b) => Expression.Compare(a, b) == 0;
        public int GetHashCode(object o) => o == null || o is DBNull ? 0 : Expression.ToNumber(o) is decimal d ? d.GetHashCode() : o.GetHashCode();
    }
}
