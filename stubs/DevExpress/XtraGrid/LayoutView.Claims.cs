// Stand-in for the DevExpress LayoutView, LayoutViewOptionsFilter, SimpleLabelItem and DXValidationProvider
// members that PelvaRio's ClaimDetails uses: plain settings kept for the form to read back.
namespace DevExpress.XtraGrid.Views.Layout
{
    public partial class LayoutView
    {
        public string CardCaptionFormat { get; set; }
    }
    public partial class LayoutViewOptionsFilter
    {
        public bool AllowMRUFilterList { get; set; } = true;
    }
}
namespace DevExpress.XtraLayout
{
    public partial class SimpleLabelItem
    {
        public bool StartNewLine { get; set; }
    }
}
namespace DevExpress.XtraEditors.DXErrorProvider
{
    // ClaimDetails' designer code begins and ends the validation provider's initialisation, as
    // for its other components; there is nothing to hold back while it does.
    public partial class DXValidationProvider : System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
