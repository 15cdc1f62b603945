// Stand-in for DevExpress.XtraPrinting export options (DevExpress Printing Library): plain option holders read by the stand-in's exporters.
using System.Text;

namespace DevExpress.XtraPrinting
{
    public partial class ExportOptionsBase { }

    public partial class TextExportOptionsBase : ExportOptionsBase
    {
        public string Separator { get; set; } = "\t";
        public Encoding Encoding { get; set; } = Encoding.UTF8;
        public TextExportMode TextExportMode { get; set; } = TextExportMode.Text;
        public bool QuoteStringsWithSeparators { get; set; } = true;
    }

    public partial class TextExportOptions : TextExportOptionsBase
    {
        public TextExportOptions() { }
        public TextExportOptions(string separator) { Separator = separator; }
        public TextExportOptions(string separator, Encoding encoding) { Separator = separator; Encoding = encoding; }
    }

    public partial class CsvExportOptions : TextExportOptionsBase
    {
        public CsvExportOptions() { Separator = ","; }
        public CsvExportOptions(string separator, Encoding encoding) { Separator = separator; Encoding = encoding; }
        public CsvExportOptions(string separator, Encoding encoding, TextExportMode textExportMode) : this(separator, encoding) { TextExportMode = textExportMode; }
    }

    public partial class XlsExportOptionsBase : ExportOptionsBase
    {
        public string SheetName { get; set; } = "Sheet";
        public TextExportMode TextExportMode { get; set; } = TextExportMode.Value;
        public bool ShowGridLines { get; set; }
        public bool ExportHyperlinks { get; set; } = true;
    }

    public partial class XlsExportOptions : XlsExportOptionsBase
    {
        public XlsExportOptions() { }
        public XlsExportOptions(TextExportMode textExportMode) { TextExportMode = textExportMode; }
        public XlsExportMode ExportMode { get; set; }
    }

    public partial class XlsxExportOptions : XlsExportOptionsBase
    {
        public XlsxExportOptions() { }
        public XlsxExportOptions(TextExportMode textExportMode) { TextExportMode = textExportMode; }
        public XlsxExportMode ExportMode { get; set; }
    }

    public partial class XlsxExportOptionsEx : XlsxExportOptions
    {
        public DevExpress.Export.ExportType ExportType { get; set; }
    }

    public partial class PdfExportOptions : ExportOptionsBase { }

    /// <summary>The export options a printing system keeps for each format.</summary>
    public partial class ExportOptions
    {
        public CsvExportOptions Csv { get; } = new CsvExportOptions();
        public TextExportOptions Text { get; } = new TextExportOptions();
        public XlsExportOptions Xls { get; } = new XlsExportOptions();
        public XlsxExportOptions Xlsx { get; } = new XlsxExportOptions();
        public PdfExportOptions Pdf { get; } = new PdfExportOptions();
    }
}
