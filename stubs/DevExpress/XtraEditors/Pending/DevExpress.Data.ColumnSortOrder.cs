// Stand-in for DevExpress.Data.ColumnSortOrder (pending: owned by dx-grid; delete when theirs arrives).
namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
}
