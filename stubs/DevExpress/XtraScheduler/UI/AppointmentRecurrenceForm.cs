// Stand-in for DevExpress.XtraScheduler.UI.AppointmentRecurrenceForm: edits a pattern's times and recurrence;
// OK keeps them, "Remove Recurrence" closes with Abort.
using System;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraScheduler.UI
{
    public partial class AppointmentRecurrenceForm : XtraForm
    {
        readonly Appointment pattern;
        readonly DateTimePicker start = new DateTimePicker { Left = 90, Top = 8, Width = 90, Format = DateTimePickerFormat.Time, ShowUpDown = true };
        readonly DateTimePicker end = new DateTimePicker { Left = 280, Top = 8, Width = 90, Format = DateTimePickerFormat.Time, ShowUpDown = true };
        readonly ComboBox type = new ComboBox { Left = 90, Top = 40, Width = 120, DropDownStyle = ComboBoxStyle.DropDownList };
        readonly NumericUpDown every = new NumericUpDown { Left = 280, Top = 40, Width = 60, Minimum = 1, Maximum = 99 };
        readonly CheckBox[] days = new CheckBox[7];
        readonly DateTimePicker rangeStart = new DateTimePicker { Left = 90, Top = 104, Width = 120, Format = DateTimePickerFormat.Short };
        readonly RadioButton noEnd = new RadioButton { Text = "No end date", Left = 220, Top = 104, Width = 150 };
        readonly RadioButton endAfter = new RadioButton { Text = "End after", Left = 220, Top = 128, Width = 80 };
        readonly NumericUpDown count = new NumericUpDown { Left = 300, Top = 128, Width = 60, Minimum = 1, Maximum = 999 };
        readonly RadioButton endBy = new RadioButton { Text = "End by", Left = 220, Top = 152, Width = 80 };
        readonly DateTimePicker rangeEnd = new DateTimePicker { Left = 300, Top = 152, Width = 100, Format = DateTimePickerFormat.Short };

        public AppointmentRecurrenceForm(Appointment pattern, FirstDayOfWeek firstDayOfWeek, AppointmentFormController controller)
        {
            if (pattern == null || pattern.RecurrenceInfo == null) throw new ArgumentException("A recurrence pattern is required.", "pattern");
            this.pattern = pattern;
            // The controller passed in is only stored and returned by Controller. Nothing else on
            // this form reads it, whereas the DevExpress form works through its controller.
            Controller = controller;
            Text = "Appointment Recurrence";
            Width = 430; Height = 260;
            StartPosition = FormStartPosition.CenterParent;
            Controls.Add(new Label { Text = "Start:", Left = 8, Top = 10, Width = 80 });
            Controls.Add(new Label { Text = "End:", Left = 200, Top = 10, Width = 70 });
            Controls.Add(new Label { Text = "Recurs:", Left = 8, Top = 42, Width = 80 });
            Controls.Add(new Label { Text = "Every:", Left = 220, Top = 42, Width = 55 });
            Controls.Add(new Label { Text = "From:", Left = 8, Top = 106, Width = 80 });
            type.Items.AddRange(new object[] { RecurrenceType.Daily, RecurrenceType.Weekly, RecurrenceType.Monthly, RecurrenceType.Yearly });
            Controls.AddRange(new Control[] { start, end, type, every, rangeStart, noEnd, endAfter, count, endBy, rangeEnd });
            // FirstDayOfWeek.System is handled the same as Monday here, so the day row starts on
            // Monday. DevExpress reads System as the first day of the current culture.
            var first = firstDayOfWeek == FirstDayOfWeek.System || firstDayOfWeek == FirstDayOfWeek.Monday ? 1 : (int)firstDayOfWeek - 1;
            for (int i = 0; i < 7; i++)
            {
                var d = (DayOfWeek)((first + i) % 7);
                days[(int)d] = new CheckBox { Text = d.ToString().Substring(0, 3), Left = 8 + i * 58, Top = 72, Width = 56 };
                Controls.Add(days[(int)d]);
            }
            var ok = new Button { Text = "OK", Left = 150, Top = 186, DialogResult = DialogResult.OK };
            var cancel = new Button { Text = "Cancel", Left = 232, Top = 186, DialogResult = DialogResult.Cancel };
            var remove = new Button { Text = "Remove Recurrence", Left = 8, Top = 186, Width = 130, DialogResult = DialogResult.Abort };
            Controls.AddRange(new Control[] { ok, cancel, remove });
            AcceptButton = ok; CancelButton = cancel;

            var r = pattern.RecurrenceInfo;
            start.Value = DateTime.Today + pattern.Start.TimeOfDay;
            end.Value = DateTime.Today + pattern.End.TimeOfDay;
            type.SelectedItem = r.Type;
            if (type.SelectedIndex < 0) type.SelectedIndex = 1;
            every.Value = Math.Max(1, Math.Min(99, r.Periodicity));
            for (int i = 0; i < 7; i++) days[i].Checked = (r.WeekDays & (WeekDays)(1 << i)) != 0;
            rangeStart.Value = r.Start.Date;
            count.Value = Math.Max(1, Math.Min(999, r.OccurrenceCount));
            rangeEnd.Value = r.End < r.Start ? r.Start.Date : r.End.Date;
            noEnd.Checked = r.Range == RecurrenceRange.NoEndDate;
            endAfter.Checked = r.Range == RecurrenceRange.OccurrenceCount;
            endBy.Checked = r.Range == RecurrenceRange.EndByDate;
            ok.Click += (s, e) => Apply();
        }

        public AppointmentFormController Controller { get; private set; }

        void Apply()
        {
            var r = pattern.RecurrenceInfo;
            var s = rangeStart.Value.Date + start.Value.TimeOfDay;
            var duration = end.Value.TimeOfDay - start.Value.TimeOfDay;
            if (duration < TimeSpan.Zero) duration += TimeSpan.FromDays(1);
            pattern.AssignTimes(s, duration);
            r.Start = s;
            r.Type = (RecurrenceType)type.SelectedItem;
            r.Periodicity = (int)every.Value;
            WeekDays w = 0;
            for (int i = 0; i < 7; i++) if (days[i].Checked) w |= (WeekDays)(1 << i);
            r.WeekDays = w != 0 ? w : r.Type == RecurrenceType.Daily ? WeekDays.EveryDay : (WeekDays)(1 << (int)s.DayOfWeek);
            r.DayNumber = s.Day;
            r.Month = s.Month;
            r.Range = endBy.Checked ? RecurrenceRange.EndByDate : endAfter.Checked ? RecurrenceRange.OccurrenceCount : RecurrenceRange.NoEndDate;
            r.OccurrenceCount = (int)count.Value;
            r.End = rangeEnd.Value.Date + start.Value.TimeOfDay;
        }
    }
}
