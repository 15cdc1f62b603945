// Stand-in for DevExpress.XtraGrid.GridControl bound to a member of a binding source (DataSource = a BindingSource,
// DataMember = a collection property of its current object, as ClientView binds the client's phones, emails,
// addresses, referrals, tasks and segments): the grid shows that collection of the source's current object again
// whenever the source's list is reset (another object bound) or its current object changes.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        BindingSource _masterSource;

        protected override void OnBindingContextChanged(EventArgs e) { base.OnBindingContextChanged(e); FollowMasterSource(); }
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); FollowMasterSource(); }

        void FollowMasterSource()
        {
            var source = string.IsNullOrEmpty(DataMember) ? null : CurrencySource;
            if (ReferenceEquals(source, _masterSource)) return;
            if (_masterSource != null) { _masterSource.ListChanged -= OnMasterListChanged; _masterSource.CurrentChanged -= OnMasterCurrentChanged; }
            _masterSource = source;
            if (source == null) return;
            source.ListChanged += OnMasterListChanged;
            source.CurrentChanged += OnMasterCurrentChanged;
            OnDataSourceChanged();
        }

        void OnMasterListChanged(object sender, ListChangedEventArgs e) { if (e.ListChangedType == ListChangedType.Reset) OnDataSourceChanged(); }
        void OnMasterCurrentChanged(object sender, EventArgs e) { OnDataSourceChanged(); }
    }
}
