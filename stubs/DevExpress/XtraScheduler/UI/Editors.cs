// Stand-in for the editors of DevExpress.XtraScheduler.UI (label, status and resource pickers, duration box): image
// combo boxes filled from a scheduler storage.
using System;
using System.Linq;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraScheduler.UI
{
    /// <summary>Picks one of a storage's appointment labels; EditValue is the AppointmentLabel.</summary>
    public partial class AppointmentLabelEdit : ImageComboBoxEdit
    {
        SchedulerStorage storage;
        public SchedulerStorage Storage
        {
            get { return storage; }
            set
            {
                storage = value;
                var keep = EditValue;
                Properties.Items.Clear();
                if (storage != null) foreach (var l in storage.Appointments.Labels) Properties.Items.Add(new ImageComboBoxItem(l.DisplayName, l));
                EditValue = storage != null && storage.Appointments.Labels.Contains(keep as AppointmentLabel) ? keep : null;
            }
        }
        public AppointmentLabel AppointmentLabel { get { return EditValue as AppointmentLabel; } set { EditValue = value; } }
    }

    /// <summary>Picks one of a storage's appointment statuses; EditValue is the status.</summary>
    public partial class AppointmentStatusEdit : ImageComboBoxEdit
    {
        SchedulerStorage storage;
        public SchedulerStorage Storage
        {
            get { return storage; }
            set
            {
                storage = value;
                var keep = EditValue;
                Properties.Items.Clear();
                if (storage != null) foreach (var s in storage.Appointments.Statuses) Properties.Items.Add(new ImageComboBoxItem(s.DisplayName, s));
                EditValue = storage != null && storage.Appointments.Statuses.Contains(keep as IAppointmentStatus) ? keep : null;
            }
        }
        public IAppointmentStatus AppointmentStatus { get { return EditValue as IAppointmentStatus; } set { EditValue = value; } }
    }

    /// <summary>Picks a storage's resource ("(Any)" first); EditValue is the resource's Id.</summary>
    public partial class AppointmentResourceEdit : ImageComboBoxEdit
    {
        SchedulerStorage storage;
        public SchedulerStorage Storage
        {
            get { return storage; }
            set
            {
                storage = value;
                var keep = EditValue;
                Properties.Items.Clear();
                Properties.Items.Add(new ImageComboBoxItem(ResourceEmpty.Resource.Caption, EmptyResourceId.Id));
                if (storage != null) foreach (var r in storage.Resources.Items) Properties.Items.Add(new ImageComboBoxItem(r.Caption, r.Id));
                EditValue = keep ?? EmptyResourceId.Id;
            }
        }
        public Resource Resource { get { return storage == null ? ResourceEmpty.Resource : storage.Resources.GetResourceById(EditValue); } }
    }

    /// <summary>Settings of a duration box: the usual reminder/appointment lengths as TimeSpan items.</summary>
    public partial class RepositoryItemDuration : RepositoryItemImageComboBox
    {
        public RepositoryItemDuration() { FillDurations(); }
        public override string EditorTypeName { get { return "DurationEdit"; } }
        bool showEmptyItem;
        /// <summary>Whether a "None" item (no value) comes first.</summary>
        public bool ShowEmptyItem { get { return showEmptyItem; } set { showEmptyItem = value; FillDurations(); } }
        /// <summary>
        /// DisabledStateText is stored but never used in this stub. DevExpress shows this text in
        /// the duration editor while it is disabled.
        /// </summary>
        public string DisabledStateText { get; set; }

        void FillDurations()
        {
            Items.Clear();
            if (showEmptyItem) Items.Add(new ImageComboBoxItem("None", null));
            foreach (var m in new[] { 0, 5, 10, 15, 30, 60, 120, 180, 240, 480, 720, 1440, 2880, 4320, 10080, 20160 })
                Items.Add(new ImageComboBoxItem(Caption(TimeSpan.FromMinutes(m)), TimeSpan.FromMinutes(m)));
        }

        internal static string Caption(TimeSpan t)
        {
            if (t.TotalMinutes < 60) return t.TotalMinutes + (t.TotalMinutes == 1 ? " minute" : " minutes");
            if (t.TotalHours < 24) return t.TotalHours + (t.TotalHours == 1 ? " hour" : " hours");
            if (t.TotalDays % 7 == 0) return t.TotalDays / 7 + (t.TotalDays == 7 ? " week" : " weeks");
            return t.TotalDays + (t.TotalDays == 1 ? " day" : " days");
        }

        public override BaseEdit CreateEditor() { var e = new DurationEdit(); e.Properties.Assign(this); return e; }
    }

    /// <summary>A box that picks a duration; EditValue is a TimeSpan (or Nothing).</summary>
    public partial class DurationEdit : ImageComboBoxEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemDuration { TextEditStyle = TextEditStyles.DisableTextEditor }; }
        public new RepositoryItemDuration Properties { get { return (RepositoryItemDuration)base.Properties; } }
        public TimeSpan Duration { get { return EditValue is TimeSpan ? (TimeSpan)EditValue : TimeSpan.Zero; } set { EditValue = value; } }
    }
}
