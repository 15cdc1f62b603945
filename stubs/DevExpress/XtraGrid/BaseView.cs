// Stand-in for DevExpress.XtraGrid.Views.Base.BaseView: the view that a GridControl shows.
using System;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraGrid.Views.Base
{
    public abstract partial class BaseView : Component, ISupportInitialize
    {
        GridControl _grid;
        int _updateLock;

        public string Name { get; set; }
        public string ViewCaption { get; set; }
        public object Tag { get; set; }
        public string PaintStyleName { get; set; }
        public string DetailTabHeaderLocation { get; set; }
        public GridControl GridControl
        {
            get { return _grid; }
            set
            {
                _grid = value;
                if (value != null && !value.ViewCollection.Contains(this)) value.ViewCollection.Add(this);
            }
        }
        /// <summary>
        /// Always null in this stub; in DevExpress a detail view returns its master view here.
        /// </summary>
        public BaseView ParentView => null;

        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event KeyEventHandler KeyDown;
        public event KeyEventHandler KeyUp;
        public event KeyPressEventHandler KeyPress;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        public event MouseEventHandler MouseMove;
        public event EventHandler DataSourceChanged;
        public event EventHandler Layout;
        public event LayoutUpgradeEventHandler LayoutUpgrade;
        public event PrintInitializeEventHandler PrintInitialize;

        internal void RaiseClick(EventArgs e) => Click?.Invoke(this, e);
        internal void RaiseDoubleClick(EventArgs e) => DoubleClick?.Invoke(this, e);
        internal void RaiseKeyDown(KeyEventArgs e) => KeyDown?.Invoke(this, e);
        internal void RaiseKeyUp(KeyEventArgs e) => KeyUp?.Invoke(this, e);
        internal void RaiseMouseDown(MouseEventArgs e) => MouseDown?.Invoke(this, e);
        internal void RaiseMouseUp(MouseEventArgs e) => MouseUp?.Invoke(this, e);
        internal void RaiseMouseMove(MouseEventArgs e) => MouseMove?.Invoke(this, e);
        protected void RaiseDataSourceChanged() => DataSourceChanged?.Invoke(this, EventArgs.Empty);
        protected void RaiseLayoutUpgrade(LayoutUpgradeEventArgs e) => LayoutUpgrade?.Invoke(this, e);
        protected void RaisePrintInitialize(PrintInitializeEventArgs e) => PrintInitialize?.Invoke(this, e);

        public virtual void BeginUpdate() { _updateLock++; }
        public virtual void EndUpdate() { if (_updateLock > 0 && --_updateLock == 0) OnEndUpdate(); }
        internal virtual void OnEndUpdate() => RefreshData();
        public void BeginInit() { _updateLock++; }
        public void EndInit() => EndUpdate();
        protected bool IsUpdateLocked => _updateLock > 0 || (_grid != null && _grid.IsUpdateLocked);

        public abstract void RefreshData();
        internal abstract void OnGridDataSourceChanged();
        public virtual int RowCount => 0;
        public virtual object DataSource => null;
        /// <summary>
        /// Always true here; DevExpress returns false when its printing library is not available.
        /// </summary>
        public bool IsPrintingAvailable => true;
        /// <summary>
        /// Always null in this stub, while DevExpress views return their view info object.
        /// </summary>
        public virtual DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo GetViewInfo() => null;
        public void Invalidate() { _grid?.Invalidate(); }
        public void LayoutChanged() { RefreshData(); }
        public void Focus() { _grid?.Focus(); }

        // ---- layouts ----
        public virtual void SaveLayoutToXml(string xmlFile) { SaveLayoutToXml(xmlFile, null); }
        /// <summary>
        /// The options argument is ignored here and in every layout overload below; DevExpress uses
        /// it to choose which parts of the layout are saved or restored.
        /// </summary>
        public virtual void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options) { File.WriteAllText(xmlFile, SaveLayoutText()); }
        public virtual void RestoreLayoutFromXml(string xmlFile) { RestoreLayoutFromXml(xmlFile, null); }
        public virtual void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options) { if (File.Exists(xmlFile)) RestoreLayoutText(File.ReadAllText(xmlFile)); }
        public virtual void SaveLayoutToStream(Stream stream) { SaveLayoutToStream(stream, null); }
        public virtual void SaveLayoutToStream(Stream stream, OptionsLayoutBase options)
        {
            var bytes = System.Text.Encoding.UTF8.GetBytes(SaveLayoutText());
            stream.Write(bytes, 0, bytes.Length);
        }
        public virtual void RestoreLayoutFromStream(Stream stream) { RestoreLayoutFromStream(stream, null); }
        public virtual void RestoreLayoutFromStream(Stream stream, OptionsLayoutBase options)
        {
            using (var reader = new StreamReader(stream, System.Text.Encoding.UTF8, true, 4096, true))
                RestoreLayoutText(reader.ReadToEnd());
        }
        public virtual void SaveLayoutToRegistry(string path) { SaveLayoutToRegistry(path, null); }
        public virtual void SaveLayoutToRegistry(string path, OptionsLayoutBase options)
        {
            using (var key = LayoutRegistry.Open(path, true)) key.SetValue("Layout", SaveLayoutText());
        }
        public virtual void RestoreLayoutFromRegistry(string path) { RestoreLayoutFromRegistry(path, null); }
        public virtual void RestoreLayoutFromRegistry(string path, OptionsLayoutBase options)
        {
            using (var key = LayoutRegistry.Open(path, false))
            {
                var text = key?.GetValue("Layout") as string;
                if (!string.IsNullOrEmpty(text)) RestoreLayoutText(text);
            }
        }
        protected abstract string SaveLayoutText();
        protected abstract void RestoreLayoutText(string text);

        // ---- printing and export: real files with the rows shown ----
        internal void OnPrintInitialize(PrintInitializeEventArgs e) => RaisePrintInitialize(e);
        public virtual void ExportToXls(string filePath) => GridExporter.Link(this).ExportToXls(filePath);
        public virtual void ExportToXls(string filePath, DevExpress.XtraPrinting.XlsExportOptions options) => GridExporter.Link(this).ExportToXls(filePath, options ?? new DevExpress.XtraPrinting.XlsExportOptions());
        public virtual void ExportToXlsx(string filePath) => GridExporter.Link(this).ExportToXlsx(filePath);
        public virtual void ExportToXlsx(string filePath, DevExpress.XtraPrinting.XlsxExportOptions options) => GridExporter.Link(this).ExportToXlsx(filePath, options ?? new DevExpress.XtraPrinting.XlsxExportOptions());
        public virtual void ExportToCsv(string filePath) => GridExporter.Link(this).ExportToCsv(filePath);
        public virtual void ExportToCsv(string filePath, DevExpress.XtraPrinting.CsvExportOptions options) => GridExporter.Link(this).ExportToCsv(filePath, options ?? new DevExpress.XtraPrinting.CsvExportOptions());
        public virtual void ExportToPdf(string filePath) => GridExporter.Link(this).ExportToPdf(filePath);
        public virtual void Print() => GridExporter.Link(this).Print();
        public virtual void ShowPrintPreview() => GridExporter.Link(this).ShowPreview();
        public virtual void ShowRibbonPrintPreview() => GridExporter.Link(this).ShowRibbonPreview();
    }

    internal static class LayoutRegistry
    {
        // Paths are under HKEY_CURRENT_USER unless they name another hive.
        public static Microsoft.Win32.RegistryKey Open(string path, bool write)
        {
            var root = Microsoft.Win32.Registry.CurrentUser;
            var p = path.TrimEnd('\\');
            int i = p.IndexOf('\\');
            var hive = i > 0 ? p.Substring(0, i).ToUpperInvariant() : "";
            if (hive == "HKEY_CURRENT_USER" || hive == "HKCU") p = p.Substring(i + 1);
            else if (hive == "HKEY_LOCAL_MACHINE" || hive == "HKLM") { root = Microsoft.Win32.Registry.LocalMachine; p = p.Substring(i + 1); }
            return write ? root.CreateSubKey(p) : root.OpenSubKey(p);
        }
    }
}
