// Stand-in for DevExpress.XtraScheduler.UI.AppointmentForm: the scheduler's own plain edit form, shown when
// EditAppointmentFormShowing leaves the event unhandled.
using System;
using System.Windows.Forms;
using DevExpress.XtraScheduler.UI;

namespace DevExpress.XtraScheduler
{
    public partial class AppointmentForm : Form
    {
        readonly AppointmentFormController controller;
        readonly TextBox subject = new TextBox { Left = 90, Top = 8, Width = 280 };
        readonly DateTimePicker start = new DateTimePicker { Left = 90, Top = 36, Width = 280, Format = DateTimePickerFormat.Custom, CustomFormat = "dd/MM/yyyy HH:mm" };
        readonly DateTimePicker end = new DateTimePicker { Left = 90, Top = 64, Width = 280, Format = DateTimePickerFormat.Custom, CustomFormat = "dd/MM/yyyy HH:mm" };
        readonly TextBox description = new TextBox { Left = 90, Top = 92, Width = 280, Height = 80, Multiline = true };

        /// <summary>
        /// openRecurrenceForm is ignored in this stub, whereas the DevExpress form opens its
        /// recurrence dialog when it is True. Only subject, start, end and notes are shown for
        /// editing.
        /// </summary>
        public AppointmentForm(SchedulerControl control, Appointment apt, bool openRecurrenceForm)
        {
            controller = new AppointmentFormController(control, apt);
            Text = "Appointment";
            Width = 400; Height = 260;
            StartPosition = FormStartPosition.CenterParent;
            Controls.Add(new Label { Text = "Subject:", Left = 8, Top = 10, Width = 80 });
            Controls.Add(new Label { Text = "Start:", Left = 8, Top = 38, Width = 80 });
            Controls.Add(new Label { Text = "End:", Left = 8, Top = 66, Width = 80 });
            Controls.Add(new Label { Text = "Notes:", Left = 8, Top = 94, Width = 80 });
            Controls.AddRange(new Control[] { subject, start, end, description });
            var ok = new Button { Text = "OK", Left = 214, Top = 184, DialogResult = DialogResult.OK };
            var cancel = new Button { Text = "Cancel", Left = 296, Top = 184, DialogResult = DialogResult.Cancel };
            Controls.Add(ok); Controls.Add(cancel);
            AcceptButton = ok; CancelButton = cancel;
            subject.Text = controller.Subject;
            start.Value = controller.Start;
            end.Value = controller.End;
            description.Text = controller.Description;
            ok.Click += (s, e) =>
            {
                if (ReadOnly) return;
                controller.Subject = subject.Text;
                controller.Start = start.Value;
                controller.End = end.Value < start.Value ? start.Value : end.Value;
                controller.Description = description.Text;
                if (!controller.IsConflictResolved()) { MessageBox.Show(this, "The appointment conflicts with another one.", Text); DialogResult = DialogResult.None; return; }
                controller.ApplyChanges();
            };
        }

        public bool ReadOnly
        {
            get { return !subject.Enabled; }
            set { subject.Enabled = start.Enabled = end.Enabled = description.Enabled = !value; }
        }
    }
}
