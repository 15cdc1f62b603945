// Stand-in for DevExpress.XtraEditors.GridLookUpEdit / SearchLookUpEdit and their repository items (DevExpress.XtraGrid
// assembly): lookup editors whose popup is a grid view over the lookup's data source.
using System;
using System.Drawing;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemGridLookUpEditBase : RepositoryItemLookUpEditBase
    {
        GridView _view;
        /// <summary>The grid view shown in the popup; its columns describe the lookup rows.</summary>
        public GridView View { get { return _view ?? (_view = CreateViewInstance()); } set { _view = value; } }
        protected virtual GridView CreateViewInstance() => new GridView();
        public int PopupWidth { get; set; }
        public int BestFitRowCount { get; set; }
        public BestFitMode BestFitMode { get; set; }
        public bool ShowFooter { get; set; } = true;
        public bool ImmediatePopup { get; set; }
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public DevExpress.Utils.AppearanceObject AppearanceDropDown { get; } = new DevExpress.Utils.AppearanceObject();
        /// <summary>The data source row whose value member equals the key.</summary>
        public object GetRowByKeyValue(object keyValue) => GetDataSourceRowByKeyValue(keyValue);
        /// <summary>The display text of the row whose value member equals the key.</summary>
        public object GetDisplayValueByKeyValue(object keyValue)
        {
            var row = GetDataSourceRowByKeyValue(keyValue);
            return row == null ? null : GetFieldValue(row, DisplayMember);
        }
    }

    public partial class RepositoryItemGridLookUpEdit : RepositoryItemGridLookUpEditBase
    {
        public override BaseEdit CreateEditor() { var e = new GridLookUpEdit(); e.Properties.Assign(this); return e; }
    }

    public partial class RepositoryItemSearchLookUpEdit : RepositoryItemGridLookUpEditBase
    {
        public bool ShowClearButton { get; set; } = true;
        public override BaseEdit CreateEditor() { var e = new SearchLookUpEdit(); e.Properties.Assign(this); return e; }
    }

    /// <summary>
    /// DevExpress declares BestFitMode in DevExpress.XtraEditors.Controls; this stub adds a second
    /// enum of that name in this namespace, and the BestFitMode property of these repository items
    /// uses this one.
    /// </summary>
    public enum BestFitMode { None, BestFit, BestFitResizePopup }
}

namespace DevExpress.XtraEditors
{
    public partial class GridLookUpEditBase : LookUpEditBase
    {
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemGridLookUpEditBase Properties => (RepositoryItemGridLookUpEditBase)base.Properties;
        public object GetSelectedDataRow() => Properties.GetDataSourceRowByKeyValue(EditValue);
    }

    public partial class GridLookUpEdit : GridLookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemGridLookUpEdit();
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemGridLookUpEdit Properties => (RepositoryItemGridLookUpEdit)base.Properties;
    }

    public partial class SearchLookUpEdit : GridLookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemSearchLookUpEdit();
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemSearchLookUpEdit Properties => (RepositoryItemSearchLookUpEdit)base.Properties;
    }
}
