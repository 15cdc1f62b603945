// Stand-in for DevExpress.DashboardCommon and DevExpress.DashboardWin (DevExpress Dashboard): a dashboard is its XML file,
// loaded and saved as it is; the viewer raises ConfigureDataConnection for each data source connection in it and shows
// the dashboard's title and items.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.DataAccess.ConnectionParameters;

namespace DevExpress.DashboardCommon
{
    public partial class Dashboard : IDisposable
    {
        internal XDocument Xml = new XDocument(new XElement("Dashboard"));
        public string Title { get { var t = Xml.Root.Element("Title"); return t == null ? string.Empty : (string)t.Attribute("Text") ?? t.Value; } }
        public void LoadFromXml(string fileName) { Xml = XDocument.Load(fileName); }
        public void SaveToXml(string fileName) { Xml.Save(fileName); }
        internal IEnumerable<string> ItemNames { get { var items = Xml.Root.Element("Items"); return items == null ? Enumerable.Empty<string>() : items.Elements().Select(e => (string)e.Attribute("Name") ?? e.Name.LocalName); } }
        /// <summary>
        /// Dispose does nothing in this stub, while the DevExpress Dashboard frees the resources
        /// its items and data sources hold.
        /// </summary>
        public void Dispose() { }
    }

    public partial class DashboardConfigureDataConnectionEventArgs : EventArgs
    {
        public DashboardConfigureDataConnectionEventArgs(string connectionName, string dataSourceName, DataConnectionParametersBase parameters) { ConnectionName = connectionName; DataSourceName = dataSourceName; ConnectionParameters = parameters; }
        public string ConnectionName { get; private set; }
        public string DataSourceName { get; private set; }
        public DataConnectionParametersBase ConnectionParameters { get; set; }
    }
    public delegate void DashboardConfigureDataConnectionEventHandler(object sender, DashboardConfigureDataConnectionEventArgs e);
}

namespace DevExpress.DashboardWin
{
    using DevExpress.DashboardCommon;

    public partial class DashboardFontInfo { public byte GdiCharSet { get; set; } public string Name { get; set; } }
    public partial class DashboardPrintingOptions { public DashboardFontInfo FontInfo { get; } = new DashboardFontInfo(); }

    public partial class DashboardViewer : UserControl, ISupportInitialize
    {
        readonly ListBox _items = new ListBox { Dock = DockStyle.Fill };
        readonly Label _title = new Label { Dock = DockStyle.Top, Height = 28, Font = new Font("Tahoma", 12f, FontStyle.Bold) };

        public DashboardViewer() { Controls.Add(_items); Controls.Add(_title); }
        public DashboardViewer(IContainer container) : this() { container?.Add(this); }

        public Dashboard Dashboard { get; private set; } = new Dashboard();
        public DashboardPrintingOptions PrintingOptions { get; } = new DashboardPrintingOptions();
        /// <summary>The connection parameters each data source ended with after ConfigureDataConnection.</summary>
        public Dictionary<string, DataConnectionParametersBase> DataConnections { get; } = new Dictionary<string, DataConnectionParametersBase>();

        public event DashboardConfigureDataConnectionEventHandler ConfigureDataConnection;

        public void LoadDashboard(string fileName)
        {
            var d = new Dashboard();
            d.LoadFromXml(fileName);
            Dashboard = d;
            DataConnections.Clear();
            foreach (var ds in d.Xml.Descendants().Where(e => e.Element("Connection") != null))
            {
                var c = ds.Element("Connection");
                var p = new MsSqlConnectionParameters { ServerName = (string)c.Attribute("Server"), DatabaseName = (string)c.Attribute("Database") };
                var e = new DashboardConfigureDataConnectionEventArgs((string)c.Attribute("Name"), (string)ds.Attribute("Name") ?? (string)ds.Attribute("ComponentName"), p);
                ConfigureDataConnection?.Invoke(this, e);
                DataConnections[e.DataSourceName ?? e.ConnectionName ?? ""] = e.ConnectionParameters;
            }
            _title.Text = d.Title;
            _items.Items.Clear();
            // Items are only listed by name here; the DevExpress viewer draws each item, such as
            // grids, charts and gauges.
            _items.Items.AddRange(d.ItemNames.Cast<object>().ToArray());
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
