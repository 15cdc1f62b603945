// Stand-in for DevExpress.XtraBars.Docking.DockPanelCollection (part): the panel with a given name.
namespace DevExpress.XtraBars.Docking
{
    public partial class DockPanelCollection
    {
        public DockPanel this[string name] { get { foreach (DockPanel p in List) if (p.Name == name) return p; return null; } }
    }
}
