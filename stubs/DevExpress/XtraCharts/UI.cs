// Stand-in for DevExpress.XtraCharts.UI (DevExpress Charts toolbars): the chart bars, their items and gallery groups,
// and the bar controller that ties them to a chart control. Chart-type gallery items set the chart's series view;
// export and print items write the chart's drawing through the printing system stand-in.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraCharts.UI
{
    /// <summary>
    /// Chart toolbar items are tied to a chart through a bar controller: setting the controller's
    /// Control, or adding an item through its BarItems.Add, hands that chart to each item that
    /// implements IChartBarItem, and a clicked button then runs its Run override on it if a chart
    /// is set. Export and print buttons either save the chart's image directly or build a one-page
    /// printing document from it with Document, while the gallery items' Apply gives every series a
    /// new view of the item's ViewType.
    /// </summary>
    internal interface IChartBarItem { ChartControl Control { get; set; } }

    public partial class ChartCommandBarButtonItem : BarButtonItem, IChartBarItem
    {
        public ChartCommandBarButtonItem() { ItemClick += (s, e) => { if (Control != null) Run(Control); }; }
        public ChartControl Control { get; set; }
        internal virtual void Run(ChartControl chart) { }

        /// <summary>The chart's drawing as a one-page document.</summary>
        internal static XtraPrinting.PrintingSystem Document(ChartControl chart)
        {
            var ps = new XtraPrinting.PrintingSystem { DocumentName = chart.Name };
            var link = new XtraPrinting.Link(ps);
            link.CreateDetailArea += (s, e) =>
            {
                var ms = new MemoryStream();
                chart.ExportToImage(ms, ImageFormat.Png);
                ms.Position = 0;
                var img = Image.FromStream(ms);
                float w = Math.Min(e.Graph.ClientPageSize.Width, img.Width * 100f / 96f);
                e.Graph.DrawImage(img, new RectangleF(0, 0, w, w * img.Height / Math.Max(1, img.Width)));
                // Below the chart image, this stub writes one tab-separated text line per drawn
                // point (series name, argument, value), stacked 16 units apart from a y of 2000.
                // DevExpress chart printing and export output the chart itself, with no such list
                // of points.
                foreach (var series in chart.Series)
                    foreach (var p in series.DrawnPoints(chart.DataSource))
                        e.Graph.DrawString(series.Name + "\t" + Convert.ToString(p.Argument) + "\t" + p.Value, Color.Black, new RectangleF(0, 2000 + e.Graph.Bricks.Count * 16, e.Graph.ClientPageSize.Width, 16), XtraPrinting.BorderSide.None);
            };
            link.CreateDocument();
            return ps;
        }
    }

    /// <summary>Saves the chart to a file the user picks.</summary>
    public partial class ChartExportBarItem : ChartCommandBarButtonItem
    {
        internal virtual string Filter { get { return "PNG (*.png)|*.png"; } }
        internal virtual void Write(ChartControl chart, string path) { chart.ExportToImage(path, ImageFormat.Png); }
        internal override void Run(ChartControl chart)
        {
            using (var dlg = new SaveFileDialog { Filter = Filter, FileName = chart.Name })
                if (dlg.ShowDialog(chart.FindForm()) == DialogResult.OK) Write(chart, dlg.FileName);
        }
    }

    public partial class ChartBarController : Component, ISupportInitialize
    {
        ChartControl _control;
        public ChartBarController() { BarItems = new ChartBarItemCollection(this); }
        public ChartBarController(IContainer container) : this() { container?.Add(this); }
        public ChartBarItemCollection BarItems { get; private set; }
        public ChartControl Control { get { return _control; } set { _control = value; foreach (var i in BarItems) Attach(i); } }
        internal void Attach(BarItem item) { var c = item as IChartBarItem; if (c != null) c.Control = _control; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class ChartBarItemCollection : List<BarItem>
    {
        readonly ChartBarController _owner;
        internal ChartBarItemCollection(ChartBarController owner) { _owner = owner; }
        public new void Add(BarItem item) { base.Add(item); _owner.Attach(item); }
    }

    public partial class ChartControlBar : Bar { public ChartControl Control { get; set; } }

    /// <summary>A chart-type gallery item: clicking it shows every series of the chart in that view.</summary>
    public partial class ChartCommandGalleryItem : GalleryItem
    {
        internal virtual ViewType ViewType { get { return ViewType.Line; } }
        public void Apply(ChartControl chart)
        {
            foreach (var s in chart.Series) s.View = Series.CreateView(ViewType);
            chart.Diagram = null;
            chart.Invalidate();
        }
    }

    public partial class ChartControlCommandGalleryItemGroup : GalleryItemGroup { }

    public partial class ChangeAppearanceGalleryBaseBarManagerItem : ChartCommandBarButtonItem { }
    public partial class ChangePaletteGalleryBaseItem : ChartCommandBarButtonItem { }
    public partial class ChartAppearanceBar : ChartControlBar { }
    public partial class ChartControlCommandGalleryItemGroup2DArea : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup2DBar : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup2DColumn : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup2DLine : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup2DPie : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup3DArea : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup3DColumn : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup3DLine : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroup3DPie : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupConeColumn : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupCylinderColumn : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupFinancial : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupFunnel : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupGantt : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupPoint : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupPolar : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupPyramidColumn : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupRadar : ChartControlCommandGalleryItemGroup { }
    public partial class ChartControlCommandGalleryItemGroupRange : ChartControlCommandGalleryItemGroup { }
    public partial class ChartPrintExportBar : ChartControlBar { }
    public partial class ChartTemplatesBar : ChartControlBar { }
    public partial class ChartTypeBar : ChartControlBar { }
    public partial class ChartWizardBar : ChartControlBar { }
    public partial class CreateArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateAreaBaseItem : ChartCommandBarButtonItem { }
    public partial class CreateAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateBarBaseItem : ChartCommandBarButtonItem { }
    public partial class CreateBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateBubbleChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Point; } } }
    public partial class CreateCandleStickChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateConeBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateConeFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateConeManhattanBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateConeSideBySideFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateConeSideBySideStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateConeStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateCylinderBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateCylinderFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateCylinderManhattanBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateCylinderSideBySideFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateCylinderSideBySideStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateCylinderStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateDoughnut3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Doughnut; } } }
    public partial class CreateDoughnutChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Doughnut; } } }
    public partial class CreateExportBaseItem : BarSubItem, IChartBarItem { public ChartControl Control { get; set; } public MenuDrawMode MenuDrawMode { get; set; } }
    public partial class CreateExportToImageBaseItem : BarSubItem, IChartBarItem { public ChartControl Control { get; set; } public MenuDrawMode MenuDrawMode { get; set; } }
    public partial class CreateFullStackedArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateFullStackedAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateFullStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateFullStackedLine3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateFullStackedLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateFullStackedSplineArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateFullStackedSplineAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateFunnel3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateFunnelChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateGanttChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateLine3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateLineBaseItem : ChartCommandBarButtonItem { }
    public partial class CreateLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateManhattanBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateOtherSeriesTypesBaseItem : ChartCommandBarButtonItem { }
    public partial class CreatePie3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Pie; } } }
    public partial class CreatePieBaseItem : ChartCommandBarButtonItem { }
    public partial class CreatePieChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Pie; } } }
    public partial class CreatePointChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Point; } } }
    public partial class CreatePolarAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreatePolarLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreatePolarPointChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Point; } } }
    public partial class CreatePyramidBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreatePyramidFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreatePyramidManhattanBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreatePyramidSideBySideFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreatePyramidSideBySideStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreatePyramidStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateRadarAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateRadarLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateRadarPointChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Point; } } }
    public partial class CreateRangeArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateRangeAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateRangeBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateRotatedBarBaseItem : ChartCommandBarButtonItem { }
    public partial class CreateRotatedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateRotatedFullStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateRotatedSideBySideFullStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateRotatedSideBySideStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateRotatedStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateScatterLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateSideBySideFullStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateSideBySideFullStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateSideBySideGanttChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateSideBySideRangeBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateSideBySideStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateSideBySideStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateSpline3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Spline; } } }
    public partial class CreateSplineArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateSplineAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateSplineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Spline; } } }
    public partial class CreateStackedArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateStackedAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateStackedBar3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateStackedBarChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Bar; } } }
    public partial class CreateStackedLine3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateStackedLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class CreateStackedSplineArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateStackedSplineAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateStepArea3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateStepAreaChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Area; } } }
    public partial class CreateStepLine3DChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.StepLine; } } }
    public partial class CreateStepLineChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.StepLine; } } }
    public partial class CreateStockChartItem : ChartCommandGalleryItem { internal override ViewType ViewType { get { return ViewType.Line; } } }
    public partial class ExportToBMPChartItem : ChartExportBarItem { internal override string Filter { get { return "BMP (*.bmp)|*.bmp"; } } internal override void Write(ChartControl chart, string path) { chart.ExportToImage(path, ImageFormat.Bmp); } }
    public partial class ExportToGIFChartItem : ChartExportBarItem { internal override string Filter { get { return "GIF (*.gif)|*.gif"; } } internal override void Write(ChartControl chart, string path) { chart.ExportToImage(path, ImageFormat.Gif); } }
    public partial class ExportToHTMLChartItem : ChartExportBarItem { internal override string Filter { get { return "HTML (*.html)|*.html"; } } internal override void Write(ChartControl chart, string path) { Document(chart).ExportToHtml(path); } }
    public partial class ExportToJPEGChartItem : ChartExportBarItem { internal override string Filter { get { return "JPEG (*.jpg)|*.jpg"; } } internal override void Write(ChartControl chart, string path) { chart.ExportToImage(path, ImageFormat.Jpeg); } }
    public partial class ExportToMHTChartItem : ChartExportBarItem { internal override string Filter { get { return "MHT (*.mht)|*.mht"; } } internal override void Write(ChartControl chart, string path) { Document(chart).ExportToHtml(path); } }
    public partial class ExportToPDFChartItem : ChartExportBarItem { internal override string Filter { get { return "PDF (*.pdf)|*.pdf"; } } internal override void Write(ChartControl chart, string path) { Document(chart).ExportToPdf(path); } }
    public partial class ExportToPNGChartItem : ChartExportBarItem { internal override string Filter { get { return "PNG (*.png)|*.png"; } } internal override void Write(ChartControl chart, string path) { chart.ExportToImage(path, ImageFormat.Png); } }
    public partial class ExportToRTFChartItem : ChartExportBarItem { internal override string Filter { get { return "RTF (*.rtf)|*.rtf"; } } internal override void Write(ChartControl chart, string path) { Document(chart).ExportToRtf(path); } }
    public partial class ExportToTIFFChartItem : ChartExportBarItem { internal override string Filter { get { return "TIFF (*.tif)|*.tif"; } } internal override void Write(ChartControl chart, string path) { chart.ExportToImage(path, ImageFormat.Tiff); } }
    public partial class ExportToXLSChartItem : ChartExportBarItem { internal override string Filter { get { return "Excel (*.xls)|*.xls"; } } internal override void Write(ChartControl chart, string path) { Document(chart).ExportToXls(path); } }
    public partial class ExportToXLSXChartItem : ChartExportBarItem { internal override string Filter { get { return "Excel (*.xlsx)|*.xlsx"; } } internal override void Write(ChartControl chart, string path) { Document(chart).ExportToXlsx(path); } }
    public partial class LoadTemplateChartItem : ChartCommandBarButtonItem { }
    public partial class PrintChartItem : ChartCommandBarButtonItem { internal override void Run(ChartControl chart) { Document(chart).PrintDlg(); } }
    public partial class PrintPreviewChartItem : ChartCommandBarButtonItem { internal override void Run(ChartControl chart) { Document(chart).ShowPreview(chart.FindForm(), true); } }
    public partial class RunWizardChartItem : ChartCommandBarButtonItem { }
    public partial class SaveAsTemplateChartItem : ChartCommandBarButtonItem { }
}
