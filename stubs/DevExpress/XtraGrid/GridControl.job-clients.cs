// Stand-in for DevExpress.XtraGrid.GridControl: a click on a cell whose editor is a button edit
// without a text editor (the cell shows only its buttons) presses its first visible button.
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        protected override void OnCellClick(DataGridViewCellEventArgs e)
        {
            base.OnCellClick(e);
            var view = MainView as GridView;
            var handle = HandleOfRow(e.RowIndex);
            var column = ColumnOf(e.ColumnIndex);
            if (_syncing || view == null || handle == InvalidRowHandle || column == null) return;
            var editor = view.GetRowCellRepositoryItem(handle, column) as RepositoryItemButtonEdit;
            if (editor == null || editor.GetType() != typeof(RepositoryItemButtonEdit) || editor.TextEditStyle == TextEditStyles.Standard) return;
            var button = editor.Buttons.Cast<EditorButton>().FirstOrDefault(b => b.Visible);
            if (button == null || !button.Enabled) return;
            using (var inPlace = editor.CreateEditor()) editor.RaiseButtonClick(inPlace, new ButtonPressedEventArgs(button));
        }
    }
}
