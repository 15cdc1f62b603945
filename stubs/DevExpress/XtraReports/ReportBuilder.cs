// Stand-in for DevExpress Reporting's document builder: prints a report's bands over its rows into the printing system's
// pages. Bindings set control properties for each row, then the controls' BeforePrint handlers run, then their text is placed.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    internal sealed class ReportBuilder
    {
        readonly XtraReport _report;
        readonly float _k;
        readonly DocumentLayout _layout = new DocumentLayout();
        float _width;

        public ReportBuilder(XtraReport report) { _report = report; _k = report.UnitScale; }

        public void Build(PrintingSystemBase ps)
        {
            _report.RaiseBeforePrint(new PrintEventArgs());
            var r = _report;
            var size = r.PaperKind == PaperKind.Custom ? new SizeF(r.PageWidth * _k, r.PageHeight * _k) : PaperSizes.Size(r.PaperKind, r.Landscape);
            _layout.PageSize = size;
            _layout.Margins = new Margins((int)(r.Margins.Left * _k), (int)(r.Margins.Right * _k), (int)(r.Margins.Top * _k), (int)(r.Margins.Bottom * _k));
            _width = _layout.ClientSize.Width / _k;

            var root = new DataLevel { Source = r.DataSource, Path = r.DataMember ?? string.Empty };
            root.Rows = Sorted(r, ReportData.Rows(r.DataSource, r.DataMember, null));
            root.Row = root.Rows.FirstOrDefault();

            var top = r.Bands.OfType<TopMarginBand>().FirstOrDefault();
            if (top != null && top.Visible) _layout.MarginalHeader.AddRange(Render(top, root, root.Rows).Bricks);
            var bottom = r.Bands.OfType<BottomMarginBand>().FirstOrDefault();
            if (bottom != null && bottom.Visible) _layout.MarginalFooter.AddRange(Render(bottom, root, root.Rows).Bricks);
            // Page headers are rendered once here, from the first row and with all root rows as
            // summary scope. DevExpress renders them for each page with that page's data.
            foreach (var ph in r.Bands.OfType<PageHeaderBand>().Where(b => b.Visible)) _layout.PageHeader.Add(Render(ph, root, root.Rows));

            PrintLevel(r, root, true);

            root.Row = root.Rows.LastOrDefault();
            // Page footers are also rendered once, from the last row. So a Page summary here
            // covers the whole report, not each page as in DevExpress.
            foreach (var pf in r.Bands.OfType<PageFooterBand>().Where(b => b.Visible)) _layout.PageFooter.Add(Render(pf, root, root.Rows));

            var pages = _layout.Build();
            // Only the watermark's text, font and color are drawn here, as a strip at mid-page.
            // DevExpress also draws the watermark image and applies its transparency and
            // ShowBehind setting.
            if (!string.IsNullOrEmpty(r.Watermark.Text))
                foreach (var p in pages)
                    p.Bricks.Insert(0, new TextBrick { Text = r.Watermark.Text, Font = r.Watermark.Font, ForeColor = r.Watermark.ForeColor, Alignment = BrickAlignment.Center, Rect = new RectangleF(p.Margins.Left, p.PageSize.Height / 2, p.PageSize.Width - p.Margins.Left - p.Margins.Right, 100) });
            ps.SetPages(pages);
            _report.RaiseAfterPrint();
        }

        /// <summary>Prints a report level: report header, groups and detail per row (with its detail reports), report footer.</summary>
        void PrintLevel(XtraReportBase level, DataLevel data, bool isRoot)
        {
            var detail = level.Bands.OfType<DetailBand>().FirstOrDefault();
            var headers = level.Bands.OfType<GroupHeaderBand>().OrderByDescending(g => g.Level).ToList();
            var footers = level.Bands.OfType<GroupFooterBand>().ToList();
            var details = level.Bands.OfType<DetailReportBand>().OrderBy(d => d.Level).ToList();
            var rows = data.Rows;
            level.CurrentData = data;
            bool empty = rows.Count == 0;
            if (empty && !level.ReportPrintOptions.PrintOnEmptyDataSource) return;
            if (empty) rows = new List<object> { null };

            data.Row = rows.FirstOrDefault();
            foreach (var rh in level.Bands.OfType<ReportHeaderBand>().Where(b => b.Visible)) Add(Render(rh, data, data.Rows), rh);

            object[] keys = null;
            var groupStart = new int[headers.Count];
            for (int i = 0; i < rows.Count; i++)
            {
                data.Row = rows[i];
                var k = headers.Select(h => (object)string.Join("\u0001", h.GroupFields.Select(f => Convert.ToString(ReportData.Value(data, f.FieldName))))).ToArray();
                int changed = keys == null ? 0 : Enumerable.Range(0, headers.Count).Where(g => !Equals(keys[g], k[g])).DefaultIfEmpty(headers.Count).First();
                if (keys != null && changed < headers.Count)
                {
                    data.Row = rows[i - 1];
                    CloseGroups(headers, footers, data, rows, groupStart, changed, i);
                    data.Row = rows[i];
                }
                for (int g = keys == null ? 0 : changed; g < headers.Count; g++)
                {
                    groupStart[g] = i;
                    if (headers[g].Visible && (headers[g].GroupFields.Count > 0 || keys == null)) Add(Render(headers[g], data, GroupRows(headers, data, rows, i, g)), headers[g]);
                }
                keys = k;

                if (detail != null && detail.Visible)
                {
                    var scope = headers.Count > 0 ? GroupRows(headers, data, rows, i, headers.Count - 1) : data.Rows;
                    var e = new PrintEventArgs();
                    detail.RaiseBeforePrint(e);
                    if (!e.Cancel && detail.Visible) Add(Render(detail, data, scope, true), detail);
                }
                foreach (var dr in details.Where(d => d.Visible))
                {
                    var child = new DataLevel { Source = dr.DataSource ?? data.Source, Path = dr.DataMember ?? string.Empty, Parent = data };
                    child.Rows = Sorted(dr, empty ? new List<object>() : ReportData.Rows(child.Source, dr.DataMember, data));
                    var e = new PrintEventArgs();
                    dr.RaiseBeforePrint(e);
                    if (!e.Cancel) PrintLevel(dr, child, false);
                }
                data.Row = rows[i];
            }
            if (keys != null) CloseGroups(headers, footers, data, rows, groupStart, 0, rows.Count);
            data.Row = rows.LastOrDefault();
            foreach (var rf in level.Bands.OfType<ReportFooterBand>().Where(b => b.Visible)) Add(Render(rf, data, data.Rows), rf);
        }

        void CloseGroups(List<GroupHeaderBand> headers, List<GroupFooterBand> footers, DataLevel data, List<object> rows, int[] groupStart, int from, int end)
        {
            for (int g = headers.Count - 1; g >= from; g--)
            {
                var f = footers.FirstOrDefault(x => x.Level == headers[g].Level);
                if (f != null && f.Visible) Add(Render(f, data, rows.GetRange(groupStart[g], end - groupStart[g]).Where(x => x != null).ToList()), f);
            }
            if (headers.Count == 0)
                foreach (var f in footers.Where(x => x.Visible)) Add(Render(f, data, data.Rows), f);
        }

        List<object> GroupRows(List<GroupHeaderBand> headers, DataLevel data, List<object> rows, int index, int g)
        {
            var saved = data.Row;
            Func<object, string> key = row => { data.Row = row; return string.Join("\u0002", headers.Take(g + 1).Select(h => string.Join("\u0001", h.GroupFields.Select(f => Convert.ToString(ReportData.Value(data, f.FieldName)))))); };
            string k = key(rows[index]);
            var result = rows.Where(r => r != null && key(r) == k).ToList();
            data.Row = saved;
            return result;
        }

        List<object> Sorted(XtraReportBase level, List<object> rows)
        {
            var fields = level.Bands.OfType<GroupHeaderBand>().OrderByDescending(g => g.Level).SelectMany(g => g.GroupFields)
                .Concat(level.Bands.OfType<DetailBand>().SelectMany(d => d.SortFields)).Where(f => f.SortOrder != XRColumnSortOrder.None).ToList();
            if (fields.Count == 0) return rows;
            var tmp = new DataLevel();
            var keyed = rows.Select((r, i) => { tmp.Row = r; return new { r, i, k = fields.Select(f => ReportData.Value(tmp, f.FieldName)).ToArray() }; }).ToList();
            keyed.Sort((a, b) =>
            {
                for (int j = 0; j < fields.Count; j++)
                {
                    int c = ReportData.Compare(a.k[j], b.k[j]);
                    if (c != 0) return fields[j].SortOrder == XRColumnSortOrder.Descending ? -c : c;
                }
                return a.i.CompareTo(b.i);
            });
            return keyed.Select(x => x.r).ToList();
        }

        void Add(BandBlock block, Band band)
        {
            // BeforeBandExceptFirstEntry breaks whenever the flow already holds a block. So a band
            // that is not first in the document breaks even on its first entry, while DevExpress
            // skips the break on that band's first entry.
            block.PageBreakBefore = band.PageBreak == PageBreak.BeforeBand || (band.PageBreak == PageBreak.BeforeBandExceptFirstEntry && _layout.Flow.Count > 0);
            block.PageBreakAfter = band.PageBreak == PageBreak.AfterBand;
            _layout.Flow.Add(block);
        }

        BandBlock Render(Band band, DataLevel data, List<object> scope, bool beforePrintDone = false)
        {
            if (!beforePrintDone) band.RaiseBeforePrint(new PrintEventArgs());
            var block = new BandBlock();
            float bottom = band.HeightF;
            foreach (var c in band.Controls) bottom = Math.Max(bottom, RenderControl(c, data, scope, PointF.Empty, block, FontOf(band) ?? FontOf(_report)));
            block.Height = bottom * _k;
            band.RaiseAfterPrint();
            return block;
        }

        /// <summary>Places a control (and its inner controls) at an offset; returns the bottom it reaches, in report units.</summary>
        float RenderControl(XRControl c, DataLevel data, List<object> scope, PointF offset, BandBlock block, Font inherited)
        {
            ApplyBindings(c, data, scope);
            var e = new PrintEventArgs();
            c.RaiseBeforePrint(e);
            if (e.Cancel || !c.Visible) return 0;
            var font = FontOf(c) ?? inherited;
            var at = new PointF(offset.X + c.LeftF, offset.Y + c.TopF);
            float bottom = at.Y + c.HeightF;
            var table = c as XRTable;
            if (table != null)
            {
                var rows = table.Rows.Where(x => x.Visible).ToList();
                double total = rows.Sum(x => x.Weight);
                float y = at.Y;
                foreach (var row in rows)
                {
                    ApplyBindings(row, data, scope);
                    row.RaiseBeforePrint(new PrintEventArgs());
                    float h = total > 0 ? (float)(table.HeightF * row.Weight / total) : row.HeightF;
                    double cw = row.Cells.Sum(x => x.Weight);
                    float x0 = at.X, rowBottom = y + h;
                    foreach (var cell in row.Cells)
                    {
                        float w = cw > 0 ? (float)(table.WidthF * cell.Weight / cw) : cell.WidthF;
                        ApplyBindings(cell, data, scope);
                        var ce = new PrintEventArgs();
                        cell.RaiseBeforePrint(ce);
                        if (!ce.Cancel && cell.Visible)
                        {
                            var cf = FontOf(cell) ?? FontOf(row) ?? font;
                            if (cell.Controls.Count == 0) rowBottom = Math.Max(rowBottom, AddText(block, cell, CellText(cell, data, scope), new RectangleF(x0, y, w, h), cf));
                            foreach (var inner in cell.Controls) rowBottom = Math.Max(rowBottom, RenderControl(inner, data, scope, new PointF(x0, y), block, cf));
                            cell.RaiseAfterPrint();
                        }
                        x0 += w;
                    }
                    row.RaiseAfterPrint();
                    y = rowBottom;
                }
                bottom = Math.Max(bottom, y);
            }
            else if (c is XRPageInfo)
            {
                var pi = (XRPageInfo)c;
                block.Bricks.Add(new PageInfoBrick { PageInfo = pi.PageInfo, Format = pi.Format, StartPageNumber = pi.StartPageNumber, Font = font ?? DefaultFont, ForeColor = c.ForeColor, Alignment = Align(c.TextAlignment), Rect = Scale(new RectangleF(at, c.SizeF)) });
            }
            else if (c is XRCheckBox)
            {
                var cb = (XRCheckBox)c;
                bottom = Math.Max(bottom, AddText(block, c, (cb.Checked ? "[x]" : "[ ]") + (c.Text.Length > 0 ? " " + c.Text : ""), new RectangleF(at, c.SizeF), font));
            }
            else if (c is XRPictureBox)
            {
                var img = ((XRPictureBox)c).Image;
                if (img != null) block.Bricks.Add(new ImageBrick { Image = img, SizeMode = ((XRPictureBox)c).Sizing, Rect = Scale(new RectangleF(at, c.SizeF)) });
            }
            else if (c is XRRichText)
            {
                // Rich text is printed as its plain text, without the formatting that DevExpress
                // renders.
                bottom = Math.Max(bottom, AddText(block, c, ((XRRichText)c).PlainText, new RectangleF(at, c.SizeF), font));
            }
            else if (c is XRSubreport)
            {
                var sub = ((XRSubreport)c).ReportSource;
                if (sub != null)
                {
                    sub.CreateDocument();
                    // A subreport is printed as the lines DocumentWriter.Lines gives for its built
                    // pages, one per 16 units with the parts of a line joined by tabs. DevExpress
                    // lays out the subreport's own bands and controls in place.
                    foreach (var line in sub.PrintingSystem.Pages.SelectMany(p => DocumentWriter.Lines(p, sub.PrintingSystem.Pages.Count)))
                    {
                        AddText(block, c, string.Join("\t", line), new RectangleF(at.X, bottom - c.HeightF, c.WidthF, 16), font);
                        bottom += 16;
                    }
                }
            }
            else if (c is XRLabel)
            {
                bottom = Math.Max(bottom, AddText(block, c, CellText((XRLabel)c, data, scope), new RectangleF(at, c.SizeF), font));
            }
            if (!(c is XRTable))
                foreach (var inner in c.Controls) bottom = Math.Max(bottom, RenderControl(inner, data, scope, at, block, font));
            c.RaiseAfterPrint();
            return bottom;
        }

        static readonly Font DefaultFont = new Font("Times New Roman", 9.75f);

        /// <summary>The control's own font, else its style's (set directly or named in the report's style sheet).</summary>
        Font FontOf(XRControl c)
        {
            if (c.Font != null) return c.Font;
            if (c.Styles.Style != null && c.Styles.Style.Font != null) return c.Styles.Style.Font;
            var named = string.IsNullOrEmpty(c.StyleName) ? null : _report.StyleSheet[c.StyleName];
            return named != null ? named.Font : null;
        }

        float AddText(BandBlock block, XRControl c, string text, RectangleF rect, Font font)
        {
            if (string.IsNullOrEmpty(text)) return rect.Bottom;
            font = font ?? DefaultFont;
            // Growth counts only explicit line breaks, so long wrapped lines do not enlarge the
            // control. DevExpress measures the wrapped text.
            int lines = text.Replace("\r\n", "\n").Split('\n').Length;
            float need = lines * font.GetHeight(100f) / _k;
            if (c.CanGrow && need > rect.Height) rect.Height = need;
            block.Bricks.Add(new TextBrick { Text = text, Font = font, ForeColor = c.ForeColor, BackColor = c.BackColor, Sides = c.Borders, Alignment = Align(c.TextAlignment), Rect = Scale(rect) });
            return rect.Bottom;
        }

        RectangleF Scale(RectangleF r) { return new RectangleF(r.X * _k, r.Y * _k, r.Width * _k, r.Height * _k); }

        /// <summary>
        /// Only the horizontal part of the alignment is kept. DevExpress also places text
        /// vertically at the top, middle or bottom.
        /// </summary>
        static BrickAlignment Align(TextAlignment a)
        {
            string s = a.ToString();
            return s.EndsWith("Right") ? BrickAlignment.Far : s.EndsWith("Center") ? BrickAlignment.Center : BrickAlignment.Near;
        }

        /// <summary>Sets each bound property from the current row (a summary's Text from the rows in its scope).</summary>
        static void ApplyBindings(XRControl c, DataLevel data, List<object> scope)
        {
            foreach (var b in c.DataBindings)
            {
                if (string.IsNullOrEmpty(b.DataMember)) continue;
                var level = data;
                if (b.DataSource != null && b.DataSource != data.Source) level = new DataLevel { Source = b.DataSource, Rows = ReportData.Rows(b.DataSource, string.Empty, null) };
                if (level.Row == null && level.Rows.Count > 0) level.Row = level.Rows[0];
                object value = ReportData.Value(level, b.DataMember);
                var label = c as XRLabel;
                if (string.Equals(b.PropertyName, "Text", StringComparison.OrdinalIgnoreCase))
                {
                    if (label != null && label.Summary != null && label.Summary.Running != SummaryRunning.None)
                        c.Text = Summarize(label.Summary, data, b.DataMember, scope, b.FormatString);
                    else
                        c.Text = ReportData.Format(value, b.FormatString ?? c.TextFormatString);
                }
                else if (string.Equals(b.PropertyName, "CheckState", StringComparison.OrdinalIgnoreCase) || string.Equals(b.PropertyName, "Checked", StringComparison.OrdinalIgnoreCase))
                {
                    var cb = c as XRCheckBox;
                    if (cb != null) cb.Checked = value != null && !(value is DBNull) && Convert.ToBoolean(value);
                }
                else
                {
                    var p = c.GetType().GetProperty(b.PropertyName);
                    if (p != null && p.CanWrite)
                        p.SetValue(c, value is DBNull ? null : p.PropertyType == typeof(string) ? ReportData.Format(value, b.FormatString) : value, null);
                }
            }
        }

        static string CellText(XRLabel c, DataLevel data, List<object> scope) { return c.Text; }

        static string Summarize(XRSummary s, DataLevel data, string member, List<object> scope, string bindingFormat)
        {
            var saved = data.Row;
            var values = new List<object>();
            foreach (var r in scope)
            {
                data.Row = r;
                var v = ReportData.Value(data, member);
                if (v == null || v is DBNull) { if (!s.IgnoreNullValues && s.Func == SummaryFunc.Count) values.Add(null); continue; }
                values.Add(v);
            }
            data.Row = saved;
            Func<IEnumerable<decimal>> nums = () => values.Where(v => v != null).Select(v => { decimal d; return decimal.TryParse(Convert.ToString(v, System.Globalization.CultureInfo.CurrentCulture), out d) ? d : 0m; });
            object result;
            switch (s.Func)
            {
                case SummaryFunc.Count: result = values.Count; break;
                case SummaryFunc.DCount: result = values.Distinct().Count(); break;
                case SummaryFunc.Avg: result = nums().Any() ? nums().Average() : 0m; break;
                case SummaryFunc.Min: result = values.Where(v => v != null).OrderBy(v => v, Comparer<object>.Create(ReportData.Compare)).FirstOrDefault(); break;
                case SummaryFunc.Max: result = values.Where(v => v != null).OrderBy(v => v, Comparer<object>.Create(ReportData.Compare)).LastOrDefault(); break;
                case SummaryFunc.DSum: result = nums().Distinct().Sum(); break;
                // Any other function, such as Median, StdDev, Var or DAvg, gives a plain sum here.
                // DevExpress computes that function.
                default: result = nums().Sum(); break;
            }
            return ReportData.Format(result, s.FormatString ?? bindingFormat);
        }
    }
}
