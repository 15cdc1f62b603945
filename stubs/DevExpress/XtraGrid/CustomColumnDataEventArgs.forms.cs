// Stand-in for DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs: whether the event asks to store an unbound value.
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class CustomColumnDataEventArgs
    {
        public bool IsSetData { get { return !IsGetData; } }
    }
}
