// Stand-in for DevExpress.XtraScheduler.UI.ResourcesCheckedListBoxControl: lists the scheduler's resources; checking
// one shows it in the scheduler, unchecking hides it.
using System;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraScheduler.UI
{
    public partial class ResourcesCheckedListBoxControl : CheckedListBoxControl
    {
        SchedulerControl control;
        SchedulerStorage storage;
        object[] shownIds = new object[0];

        public SchedulerControl SchedulerControl
        {
            get { return control; }
            set
            {
                if (storage != null) storage.DataChanged -= OnStorageChanged;
                control = value;
                storage = control == null ? null : control.Storage;
                if (storage != null) storage.DataChanged += OnStorageChanged;
                Refill();
            }
        }

        void OnStorageChanged(object sender, EventArgs e)
        {
            var ids = storage.Resources.Items.Select(r => r.Id).ToArray();
            if (!ids.SequenceEqual(shownIds)) Refill();
        }

        void Refill()
        {
            Items.Clear();
            if (storage == null) { shownIds = new object[0]; return; }
            foreach (var r in storage.Resources.Items)
                Items.Add(new CheckedListBoxItem(r, r.Caption, r.Visible ? CheckState.Checked : CheckState.Unchecked));
            shownIds = storage.Resources.Items.Select(r => r.Id).ToArray();
        }

        protected override void OnItemCheck(System.Windows.Forms.ItemCheckEventArgs ice)
        {
            base.OnItemCheck(ice);
            if (storage == null || ice.Index < 0 || ice.Index >= storage.Resources.Count) return;
            storage.Resources[ice.Index].Visible = ice.NewValue == CheckState.Checked;
            if (control != null) control.LayoutChangedInternal();
        }
    }
}
