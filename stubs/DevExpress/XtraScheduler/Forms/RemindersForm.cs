// Stand-in for DevExpress.XtraScheduler.Forms.RemindersForm: lists the due reminders; dismiss, snooze or open them.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraScheduler.Localization;

namespace DevExpress.XtraScheduler.Forms
{
    public partial class ReminderItem
    {
        public ReminderItem(ReminderAlertNotification notification) { Notification = notification; }
        public ReminderAlertNotification Notification { get; private set; }
        public Reminder Reminder { get { return Notification.Reminder; } }
        public Appointment ActualAppointment { get { return Notification.ActualAppointment; } }
        public override string ToString() { return string.Format("{0:g}  {1}", ActualAppointment.Start, ActualAppointment.Subject); }
    }

    public partial class RemindersForm : Form
    {
        protected ListBox lbItems;
        protected Label lblSubject;
        protected Label lblStart;
        protected Button btnDismiss, btnDismissAll, btnSnooze, btnOpenItem;
        protected ComboBox cbSnooze;

        public RemindersForm() : this(null) { }
        public RemindersForm(SchedulerControl control)
        {
            Control = control;
            Text = "Reminders";
            Width = 420; Height = 320;
            StartPosition = FormStartPosition.CenterScreen;
            lblSubject = new Label { Left = 8, Top = 8, Width = 390, Height = 20 };
            lblStart = new Label { Left = 8, Top = 30, Width = 390, Height = 20 };
            lbItems = new ListBox { Left = 8, Top = 56, Width = 390, Height = 150, SelectionMode = SelectionMode.MultiExtended };
            btnDismissAll = new Button { Text = "Dismiss All", Left = 8, Top = 212, Width = 90 };
            btnOpenItem = new Button { Text = "Open Item", Left = 208, Top = 212, Width = 90 };
            btnDismiss = new Button { Text = "Dismiss", Left = 308, Top = 212, Width = 90 };
            cbSnooze = new ComboBox { Left = 8, Top = 246, Width = 290, DropDownStyle = ComboBoxStyle.DropDownList };
            // The stub offers only these five snooze intervals, from 5 to 60 minutes; the
            // DevExpress reminders form also offers longer intervals, up to weeks.
            foreach (var m in new[] { 5, 10, 15, 30, 60 }) cbSnooze.Items.Add(m + " minutes");
            cbSnooze.SelectedIndex = 0;
            btnSnooze = new Button { Text = "Snooze", Left = 308, Top = 246, Width = 90 };
            Controls.AddRange(new System.Windows.Forms.Control[] { lblSubject, lblStart, lbItems, btnDismissAll, btnOpenItem, btnDismiss, cbSnooze, btnSnooze });
            lbItems.SelectedIndexChanged += (s, e) => UpdateCaptions();
            lbItems.DoubleClick += (s, e) => OpenSelected();
            btnOpenItem.Click += (s, e) => OpenSelected();
            btnDismiss.Click += (s, e) => { foreach (var i in GetSelectedReminderItems()) { i.Reminder.Dismiss(); lbItems.Items.Remove(i); } AfterChange(); };
            btnDismissAll.Click += (s, e) => { foreach (var i in lbItems.Items.Cast<ReminderItem>().ToList()) i.Reminder.Dismiss(); lbItems.Items.Clear(); AfterChange(); };
            btnSnooze.Click += (s, e) =>
            {
                var minutes = new[] { 5, 10, 15, 30, 60 }[Math.Max(0, cbSnooze.SelectedIndex)];
                foreach (var i in GetSelectedReminderItems()) { i.Reminder.Snooze(TimeSpan.FromMinutes(minutes)); lbItems.Items.Remove(i); }
                AfterChange();
            };
        }

        public SchedulerControl Control { get; private set; }

        void AfterChange()
        {
            if (lbItems.Items.Count == 0) { Close(); return; }
            if (lbItems.SelectedIndex < 0) lbItems.SelectedIndex = 0;
            UpdateCaptions();
        }

        void OpenSelected()
        {
            var item = GetSelectedReminderItems().FirstOrDefault();
            if (item != null && CanEditAppointment(item.ActualAppointment)) EditAppointment(item.ActualAppointment);
        }

        protected virtual bool CanEditAppointment(Appointment apt) { return Control != null; }
        protected virtual void EditAppointment(Appointment apt) { if (Control != null) Control.ShowEditAppointmentForm(apt); }

        protected List<ReminderItem> GetSelectedReminderItems() { return lbItems.SelectedItems.Cast<ReminderItem>().ToList(); }

        protected virtual void UpdateCaptions()
        {
            int count = lbItems.Items.Count;
            Text = string.Format(SchedulerLocalizer.GetString(count == 1 ? SchedulerStringId.Caption_Reminder : SchedulerStringId.Caption_Reminders), count);
            var selected = GetSelectedReminderItems();
            if (selected.Count == 1)
            {
                lblSubject.Text = selected[0].ActualAppointment.Subject;
                lblStart.Text = string.Format(SchedulerLocalizer.GetString(SchedulerStringId.Caption_StartTime), selected[0].ActualAppointment.Start);
            }
            else if (selected.Count > 1)
            {
                lblSubject.Text = string.Empty;
                lblStart.Text = string.Format(SchedulerLocalizer.GetString(SchedulerStringId.Caption_NAppointmentsAreSelected), selected.Count);
            }
        }

        /// <summary>Adds the alerted reminders to the list and shows the form.</summary>
        public virtual void OnReminderAlert(ReminderEventArgs e)
        {
            foreach (var n in e.AlertNotifications)
            {
                if (lbItems.Items.Cast<ReminderItem>().Any(i => i.Reminder == n.Reminder)) continue;
                lbItems.Items.Add(new ReminderItem(n));
                n.Handled = true;
            }
            if (lbItems.Items.Count > 0 && lbItems.SelectedIndex < 0) lbItems.SelectedIndex = 0;
            UpdateCaptions();
            if (!Visible && lbItems.Items.Count > 0) Show();
        }
    }
}
