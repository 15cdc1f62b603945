// Stand-in for DevExpress.XtraReports.UI bands (DevExpress Reporting): the horizontal strips a report prints —
// margins, report and page headers/footers, group headers/footers, the detail band and detail reports.
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.XtraReports.UI
{
    public partial class Band : XRControl
    {
        public Band() { SizeF = new System.Drawing.SizeF(0, 100); }
        public PageBreak PageBreak { get; set; }
        public bool KeepTogetherWithDetailReports { get; set; }
    }

    public partial class DetailBand : Band
    {
        public GroupFieldCollection SortFields { get; } = new GroupFieldCollection();
    }

    public partial class GroupBand : Band
    {
        public int Level { get; set; }
        public bool RepeatEveryPage { get; set; }
    }

    public partial class GroupHeaderBand : GroupBand
    {
        public GroupFieldCollection GroupFields { get; } = new GroupFieldCollection();
        public GroupUnion GroupUnion { get; set; }
    }

    public partial class GroupFooterBand : GroupBand
    {
        public GroupFooterUnion GroupUnion { get; set; }
    }

    public partial class PageBand : Band { }
    public partial class PageHeaderBand : PageBand { }
    public partial class PageFooterBand : PageBand { }
    public partial class ReportHeaderBand : Band { }
    public partial class ReportFooterBand : Band { }
    public partial class MarginBand : Band { }
    public partial class TopMarginBand : MarginBand { }
    public partial class BottomMarginBand : MarginBand { }

    public partial class BandCollection : IEnumerable<Band>
    {
        readonly XtraReportBase _owner;
        internal BandCollection(XtraReportBase owner) { _owner = owner; }
        IEnumerable<Band> Items { get { return _owner.Controls.OfType<Band>(); } }
        public int Count { get { return Items.Count(); } }
        public Band this[int index] { get { return Items.ElementAt(index); } }
        public Band this[string name] { get { return Items.FirstOrDefault(b => b.Name == name); } }
        public void Add(Band band) { _owner.Controls.Add(band); }
        public void AddRange(Band[] bands) { foreach (var b in bands) Add(b); }
        public void Remove(Band band) { _owner.Controls.Remove(band); }
        public T GetBandByType<T>() where T : Band { return Items.OfType<T>().FirstOrDefault(); }
        public IEnumerator<Band> GetEnumerator() { return Items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class ReportPrintOptions
    {
        public bool PrintOnEmptyDataSource { get; set; } = true;
        public int DetailCountOnEmptyDataSource { get; set; } = 1;
        public int DetailCount { get; set; }
    }

    /// <summary>A band that prints rows of its own data: the report itself and its detail reports.</summary>
    public partial class XtraReportBase : Band
    {
        public XtraReportBase() { Bands = new BandCollection(this); }
        public BandCollection Bands { get; private set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; } = string.Empty;
        public object DataAdapter { get; set; }
        public string FilterString { get; set; }
        public ReportPrintOptions ReportPrintOptions { get; } = new ReportPrintOptions();

        /// <summary>The rows being printed at this level (set while the document is built).</summary>
        internal DataLevel CurrentData { get; set; }

        /// <summary>A value of the row being printed (a column, property or relation path), or Nothing outside printing.</summary>
        public object GetCurrentColumnValue(string columnName) { return CurrentData == null ? null : ReportData.Value(CurrentData, columnName); }
        public T GetCurrentColumnValue<T>(string columnName) { var v = GetCurrentColumnValue(columnName); return v == null || v is System.DBNull ? default(T) : (T)System.Convert.ChangeType(v, typeof(T)); }
        public object GetCurrentRow() { return CurrentData?.Row; }
        public int CurrentRowIndex { get { return CurrentData == null || CurrentData.Row == null ? -1 : CurrentData.Rows.IndexOf(CurrentData.Row); } }
        public int RowCount { get { return CurrentData == null ? 0 : CurrentData.Rows.Count; } }
    }

    public partial class DetailReportBand : XtraReportBase
    {
        public int Level { get; set; }
    }
}
