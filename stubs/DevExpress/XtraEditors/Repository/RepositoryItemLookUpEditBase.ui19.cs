// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase: the row look-ups by column that the template editor calls.
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemLookUpEditBase
    {
        public int GetDataSourceRowIndex(LookUpColumnInfo column, object value) { return GetDataSourceRowIndex(column.FieldName, value); }
        public object GetDataSourceValue(LookUpColumnInfo column, int rowIndex) { return GetDataSourceValue(column.FieldName, rowIndex); }
    }
}
