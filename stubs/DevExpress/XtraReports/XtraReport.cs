// Stand-in for DevExpress.XtraReports.UI.XtraReport (DevExpress Reporting): binds its data source and bands and builds
// pages of the bound data (labels' text and bindings over each row, groups, detail reports, summaries) that preview, print
// and export through the printing system stand-in.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.UI
{
    public partial class Watermark
    {
        public string Text { get; set; } = string.Empty;
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public Image Image { get; set; }
        public int TextTransparency { get; set; }
        public bool ShowBehind { get; set; }
    }

    public partial class XtraReportScripts : XRControlScripts { }

    public partial class ComponentStorage : List<IComponent>
    {
        public void AddRange(IComponent[] components) { base.AddRange(components); }
    }

    public partial class XtraReport : XtraReportBase, IEnumerable
    {
        PrintingSystemBase _ps;

        public XtraReport() { SizeF = new SizeF(650, 0); }

        public PrintingSystemBase PrintingSystem { get { return _ps ?? (_ps = new DevExpress.XtraPrinting.PrintingSystem()); } }
        public ParameterCollection Parameters { get; } = new ParameterCollection();
        public XRControlStyleSheet StyleSheet { get; } = new XRControlStyleSheet();
        public List<FormattingRule> FormattingRuleSheet { get; } = new List<FormattingRule>();
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public bool Landscape { get; set; }
        public int PageWidth { get; set; } = 850;
        public int PageHeight { get; set; } = 1100;
        public ReportUnit ReportUnit { get; set; }
        public ScriptLanguage ScriptLanguage { get; set; }
        public new XtraReportScripts Scripts { get; } = new XtraReportScripts();
        public string ScriptsSource { get; set; }
        public string Version { get; set; }
        public string DisplayName { get; set; }
        public bool RequestParameters { get; set; } = true;
        public Watermark Watermark { get; } = new Watermark();
        public float SnapGridSize { get; set; }
        /// <summary>Components the report keeps with its layout (data sources and the like).</summary>
        public ComponentStorage ComponentStorage { get; } = new ComponentStorage();

        /// <summary>Every control of the report, band by band.</summary>
        public IEnumerator GetEnumerator() { return AllControls().Where(c => !(c is Band)).GetEnumerator(); }

        public void CreateDocument() { CreateDocument(false); }
        /// <summary>
        /// buildPagesInBackground is ignored, and pages are built before the call returns.
        /// DevExpress builds them in the background when it is true.
        /// </summary>
        public void CreateDocument(bool buildPagesInBackground)
        {
            if (!RequestParametersIfNeeded()) return;
            var ps = PrintingSystem;
            ps.DocumentName = string.IsNullOrEmpty(DisplayName) ? (Name ?? GetType().Name) : DisplayName;
            new ReportBuilder(this).Build(ps);
        }

        internal float UnitScale
        {
            get { return ReportUnit == ReportUnit.TenthsOfAMillimeter ? 100f / 254f : ReportUnit == ReportUnit.Pixels ? 100f / 96f : 1f; }
        }

        void EnsureDocument() { if (PrintingSystem.Pages.Count == 0) CreateDocument(); }

        public void ShowPreview() { EnsureDocument(); PrintingSystem.ShowPreview(null, false); }
        /// <summary>
        /// The look-and-feel argument is ignored here. DevExpress applies it to the preview form.
        /// </summary>
        public void ShowPreview(object lookAndFeel) { ShowPreview(); }
        public void ShowPreviewDialog() { EnsureDocument(); PrintingSystem.ShowPreview(null, true); }
        public void ShowPreviewDialog(object lookAndFeel) { ShowPreviewDialog(); }
        /// <summary>
        /// Ribbon previews show the same preview as ShowPreview here, while DevExpress opens a
        /// ribbon-style preview form.
        /// </summary>
        public void ShowRibbonPreview() { ShowPreview(); }
        public void ShowRibbonPreview(object lookAndFeel) { ShowPreview(); }
        public void ShowRibbonPreviewDialog() { ShowPreviewDialog(); }
        public void ShowRibbonPreviewDialog(object lookAndFeel) { ShowPreviewDialog(); }
        public void Print() { EnsureDocument(); PrintingSystem.Print(); }
        public void Print(string printerName) { EnsureDocument(); PrintingSystem.Print(printerName); }
        public DialogResult PrintDialog() { EnsureDocument(); return PrintingSystem.PrintDlg(); }
        public void ExportToPdf(string path) { EnsureDocument(); PrintingSystem.ExportToPdf(path); }
        public void ExportToPdf(Stream stream) { EnsureDocument(); PrintingSystem.ExportToPdf(stream); }
        /// <summary>
        /// The export options are ignored, so the PDF is written with defaults. DevExpress applies
        /// them.
        /// </summary>
        public void ExportToPdf(string path, PdfExportOptions options) { ExportToPdf(path); }
        public void ExportToRtf(string path) { EnsureDocument(); PrintingSystem.ExportToRtf(path); }
        public void ExportToRtf(Stream stream) { EnsureDocument(); PrintingSystem.ExportToRtf(stream); }
        public void ExportToHtml(string path) { EnsureDocument(); PrintingSystem.ExportToHtml(path); }
        public void ExportToText(string path) { EnsureDocument(); PrintingSystem.ExportToText(path); }
        public void ExportToCsv(string path) { EnsureDocument(); PrintingSystem.ExportToCsv(path); }
        public void ExportToXlsx(string path) { EnsureDocument(); PrintingSystem.ExportToXlsx(path); }
        public void ExportToXlsx(string path, XlsxExportOptions options) { EnsureDocument(); PrintingSystem.ExportToXlsx(path, options); }
        public void ExportToXls(string path) { EnsureDocument(); PrintingSystem.ExportToXls(path); }
        public void ExportToImage(string path) { EnsureDocument(); PrintingSystem.ExportToImage(path); }
        public void ExportToImage(Stream stream, System.Drawing.Imaging.ImageFormat format) { EnsureDocument(); PrintingSystem.ExportToImage(stream, format); }
    }

    /// <summary>Preview, print and export of a report, as a tool object.</summary>
    public partial class ReportPrintTool : IDisposable
    {
        readonly XtraReport _report;
        public ReportPrintTool(XtraReport report) { _report = report; }
        public PrintingSystemBase PrintingSystem { get { return _report.PrintingSystem; } }
        public void ShowPreview() { _report.ShowPreview(); }
        public void ShowPreview(object lookAndFeel) { _report.ShowPreview(); }
        public void ShowPreviewDialog() { _report.ShowPreviewDialog(); }
        public void ShowPreviewDialog(object lookAndFeel) { _report.ShowPreviewDialog(); }
        public void ShowRibbonPreview() { _report.ShowPreview(); }
        public void ShowRibbonPreview(object lookAndFeel) { _report.ShowPreview(); }
        public void ShowRibbonPreviewDialog() { _report.ShowPreviewDialog(); }
        public void ShowRibbonPreviewDialog(object lookAndFeel) { _report.ShowPreviewDialog(); }
        public void Print() { _report.Print(); }
        public void Print(string printerName) { _report.Print(printerName); }
        public DialogResult PrintDialog() { return _report.PrintDialog(); }
        public void Dispose() { }
    }

    public static partial class XtraReportExtensions
    {
        public static void ShowPreview(XtraReport report) { report.ShowPreview(); }
        public static void ShowPreviewDialog(XtraReport report) { report.ShowPreviewDialog(); }
        public static void ShowRibbonPreview(XtraReport report) { report.ShowPreview(); }
        public static void ShowRibbonPreviewDialog(XtraReport report) { report.ShowPreviewDialog(); }
        public static void Print(XtraReport report) { report.Print(); }
        public static DialogResult PrintDialog(XtraReport report) { return report.PrintDialog(); }
    }
}
