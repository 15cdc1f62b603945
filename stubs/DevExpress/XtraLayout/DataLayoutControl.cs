// Stand-in for DevExpress.XtraDataLayout.DataLayoutControl: a layout control that also keeps the
// data source and member its editors are bound through (BelteZa's ATAPS_Main sets them).
namespace DevExpress.XtraDataLayout
{
    public partial class DataLayoutControl : DevExpress.XtraLayout.LayoutControl
    {
        public object DataSource { get; set; }
        public string DataMember { get; set; }
    }
}
