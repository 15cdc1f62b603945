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
