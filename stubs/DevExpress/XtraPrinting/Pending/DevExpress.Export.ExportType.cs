// Stand-in for DevExpress.Export.ExportType (DevExpress Data Library), pending its owner's version (dx-grid).
namespace DevExpress.Export
{
    public enum ExportType { Default, DataAware, WYSIWYG }
}
