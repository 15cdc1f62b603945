// Stand-in for DevExpress.Export (export engine settings of DevExpress data controls).
namespace DevExpress.Export
{
    public enum ExportType { Default, DataAware, WYSIWYG }
}
