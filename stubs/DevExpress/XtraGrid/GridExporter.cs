// Stand-in for the printing and export of DevExpress.XtraGrid views: a view prints through a PrintableComponentLink
// of the printing stand-in (column captions, then the rows the view shows), which previews, prints and writes the files.
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraGrid
{
    internal sealed class ViewPrintable : Component, IPrintable
    {
        readonly BaseView _view;
        public ViewPrintable(BaseView view) { _view = view; }

        public void Initialize(PrintingSystemBase ps, LinkBase link) { _view.OnPrintInitialize(new PrintInitializeEventArgs(ps, link)); }

        /// <summary>
        /// Only a header row and the data rows are printed here, as plain bordered text with grey
        /// headers. There are no group rows, footers, summaries or view appearances, all of which
        /// DevExpress prints.
        /// </summary>
        public void CreateArea(string areaName, BrickGraphics graph)
        {
            var cv = _view as ColumnView;
            if (cv == null) return;
            var columns = cv.VisibleColumns.Where(c => c.OptionsColumn.Printable != DevExpress.Utils.DefaultBoolean.False).ToList();
            if (columns.Count == 0) return;
            float total = columns.Sum(c => (float)System.Math.Max(c.Width, 1));
            var widths = columns.Select(c => System.Math.Max(c.Width, 1) / total * graph.ClientPageSize.Width).ToArray();
            const float height = 20f;
            if (areaName == "DetailHeader")
            {
                float x = 0;
                for (int i = 0; i < columns.Count; i++)
                {
                    var b = graph.DrawString(columns[i].GetCaption(), Color.Black, new RectangleF(x, 0, widths[i], height), BorderSide.All);
                    b.BackColor = Color.LightGray;
                    x += widths[i];
                }
            }
            else if (areaName == "Detail")
            {
                for (int h = 0; h < cv.DataRowCount; h++)
                {
                    float x = 0;
                    for (int i = 0; i < columns.Count; i++)
                    {
                        var b = graph.DrawString(cv.GetRowCellDisplayText(h, columns[i]), Color.Black, new RectangleF(x, h * height, widths[i], height), BorderSide.All);
                        b.Value = cv.GetRowCellValue(h, columns[i]);
                        x += widths[i];
                    }
                }
            }
        }
    }

    /// <summary>A grid prints its main view: column captions, then the rows shown.</summary>
    public partial class GridControl : IPrintable
    {
        void IPrintable.Initialize(PrintingSystemBase ps, LinkBase link) { if (MainView != null) new ViewPrintable(MainView).Initialize(ps, link); }
        void IPrintable.CreateArea(string areaName, BrickGraphics graph) { if (MainView != null) new ViewPrintable(MainView).CreateArea(areaName, graph); }
    }

    internal static class GridExporter
    {
        public static PrintableComponentLink Link(BaseView view)
        {
            var link = new PrintableComponentLink(new PrintingSystem()) { Component = new ViewPrintable(view) };
            link.PrintingSystemBase.DocumentName = view.ViewCaption ?? view.Name ?? "Grid";
            return link;
        }

        public static PrintingSystemBase Document(BaseView view)
        {
            var link = Link(view);
            link.CreateDocument();
            return link.PrintingSystemBase;
        }
    }
}
