// Stand-in for DevExpress.XtraReports (DevExpress Reporting): enumerations the project's reports use.
namespace DevExpress.XtraReports
{
    /// <summary>
    /// Declares the script-language enumeration; the report enumerations follow in the UI
    /// namespace.
    /// </summary>
    public enum ScriptLanguage { CSharp, VisualBasic, JScript }
}

namespace DevExpress.XtraReports.UI
{
    public enum ReportUnit { HundredthsOfAnInch, TenthsOfAMillimeter, Pixels }
    public enum SummaryRunning { None, Group, Report, Page }
    public enum SummaryFunc { Sum, Avg, Count, Min, Max, RecordNumber, Percentage, Median, Var, VarP, StdDev, StdDevP, DCount, DAvg, DSum, Custom, RunningSum }
    public enum XRColumnSortOrder { None, Ascending, Descending }
    public enum GroupUnion { None, WholePage, WithFirstDetail }
    public enum GroupFooterUnion { None, WithLastDetail }
    public enum PageBreak { None, BeforeBand, AfterBand, BeforeBandExceptFirstEntry, AfterBandExceptLastEntry }
    public enum VerticalAnchorStyles { None, Top, Bottom, Both }
    public enum HorizontalAnchorStyles { None, Left, Right, Both }
    public enum LineDirection { Horizontal, Vertical, Slant, BackSlant }
    public enum ProcessDuplicatesMode { Leave, Merge, Suppress, SuppressAndShrink }
}
