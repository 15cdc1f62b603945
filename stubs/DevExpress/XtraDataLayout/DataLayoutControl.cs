// Stand-in for DevExpress.XtraDataLayout.DataLayoutControl: a layout control that also holds a data source for its editors.
namespace DevExpress.XtraDataLayout
{
    public partial class DataLayoutControl : DevExpress.XtraLayout.LayoutControl
    {
        public DataLayoutControl() { }
    }
}
