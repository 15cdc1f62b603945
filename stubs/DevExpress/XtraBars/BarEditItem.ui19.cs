// Stand-in for DevExpress.XtraBars.BarEditItem: the ShowingEditor event the template editor handles.
namespace DevExpress.XtraBars
{
    public partial class BarEditItem
    {
        public event ItemCancelEventHandler ShowingEditor;

        // Raised before the item's editor is shown; a handler that sets Cancel keeps the editor from opening.
        protected internal virtual bool RaiseShowingEditor(BarItemLink link)
        {
            var e = new ItemCancelEventArgs(this, link);
            ShowingEditor?.Invoke(this, e);
            return !e.Cancel;
        }
    }
}
