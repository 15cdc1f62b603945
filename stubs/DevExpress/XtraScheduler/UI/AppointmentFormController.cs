// Stand-in for DevExpress.XtraScheduler.UI.AppointmentFormController: edits a copy of an appointment and applies it to
// the source (adding a new appointment to the storage), with recurrence, reminder, label and status helpers.
using System;
using System.Linq;

namespace DevExpress.XtraScheduler.UI
{
    public partial class AppointmentFormController
    {
        readonly SchedulerControl control;
        Appointment source;
        Appointment editedCopy;

        public AppointmentFormController(SchedulerControl control, Appointment apt)
        {
            if (apt == null) throw new ArgumentNullException("apt");
            this.control = control;
            source = apt;
            IsNewAppointment = control == null || control.Storage == null || control.Storage.Appointments.IsNewAppointment(apt);
            editedCopy = CopyOf(apt);
        }

        static Appointment CopyOf(Appointment apt)
        {
            var type = apt.Type == AppointmentType.Pattern ? AppointmentType.Pattern : AppointmentType.Normal;
            var c = new Appointment(type, apt.Start, apt.Duration);
            c.CopyValuesFrom(apt);
            if (type == AppointmentType.Pattern && apt.RecurrenceInfo != null) c.SetRecurrenceInfo(apt.RecurrenceInfo.Clone(false));
            return c;
        }

        public SchedulerControl Control { get { return control; } }
        public SchedulerStorage Storage { get { return control == null ? null : control.Storage; } }
        public Appointment EditedAppointmentCopy { get { return editedCopy; } }
        /// <summary>The series being edited (the source's pattern for an occurrence), or Nothing.</summary>
        public Appointment EditedPattern
        {
            get { return source.Type == AppointmentType.Pattern ? source : source.RecurrencePattern; }
        }
        public bool IsNewAppointment { get; private set; }

        public virtual DateTime Start { get { return editedCopy.Start; } set { editedCopy.Start = value; } }
        public virtual DateTime End { get { return editedCopy.End; } set { editedCopy.End = value; } }
        public virtual bool AllDay { get { return editedCopy.AllDay; } set { editedCopy.AllDay = value; } }
        public virtual string Subject { get { return editedCopy.Subject; } set { editedCopy.Subject = value; } }
        public virtual string Description { get { return editedCopy.Description; } set { editedCopy.Description = value; } }
        public virtual object ResourceId { get { return editedCopy.ResourceId; } set { editedCopy.ResourceId = value; } }
        public virtual object LabelKey { get { return editedCopy.LabelKey; } set { editedCopy.LabelKey = value; } }
        public virtual object StatusKey { get { return editedCopy.StatusKey; } set { editedCopy.StatusKey = value; } }
        public virtual bool HasReminder { get { return editedCopy.HasReminder; } set { editedCopy.HasReminder = value; } }
        public virtual TimeSpan ReminderTimeBeforeStart
        {
            get { return editedCopy.Reminder == null ? TimeSpan.FromMinutes(15) : editedCopy.Reminder.TimeBeforeStart; }
            set { if (editedCopy.Reminder == null) editedCopy.HasReminder = true; editedCopy.Reminder.TimeBeforeStart = value; }
        }

        public void SetLabel(AppointmentLabel label) { if (label != null) LabelKey = label.Id; }
        public void SetStatus(IAppointmentStatus status) { if (status != null) StatusKey = status.Id; }

        /// <summary>A pattern to edit in the recurrence form: a copy of the edited series, or a new weekly one from the edited times.</summary>
        public virtual Appointment PrepareToRecurrenceEdit()
        {
            var p = new Appointment(AppointmentType.Pattern, editedCopy.Start, editedCopy.Duration);
            p.CopyValuesFrom(editedCopy);
            if (editedCopy.Type == AppointmentType.Pattern && editedCopy.RecurrenceInfo != null) p.SetRecurrenceInfo(editedCopy.RecurrenceInfo.Clone(false));
            else
            {
                var r = p.RecurrenceInfo;
                r.Start = editedCopy.Start;
                r.Type = RecurrenceType.Weekly;
                r.WeekDays = (WeekDays)(1 << (int)editedCopy.Start.DayOfWeek);
            }
            return p;
        }

        /// <summary>Makes the edited appointment a series with the pattern's recurrence and times.</summary>
        public virtual void ApplyRecurrence(Appointment pattern)
        {
            if (pattern == null || pattern.RecurrenceInfo == null) return;
            if (editedCopy.Type != AppointmentType.Pattern)
            {
                var p = new Appointment(AppointmentType.Pattern, pattern.Start, pattern.Duration);
                p.CopyValuesFrom(editedCopy);
                editedCopy = p;
            }
            else editedCopy.AssignTimes(pattern.Start, pattern.Duration);
            var info = pattern.RecurrenceInfo.Clone(false);
            if (editedCopy.RecurrenceInfo != null) info.Id = editedCopy.RecurrenceInfo.Id;
            editedCopy.SetRecurrenceInfo(info);
        }

        /// <summary>Makes the edited appointment a single one again.</summary>
        public virtual void RemoveRecurrence()
        {
            if (editedCopy.Type != AppointmentType.Pattern) return;
            var n = new Appointment(AppointmentType.Normal, editedCopy.Start, editedCopy.Duration);
            n.CopyValuesFrom(editedCopy);
            editedCopy = n;
        }

        /// <summary>Whether the edited values differ from the source's.</summary>
        public virtual bool IsAppointmentChanged()
        {
            var s = source; var c = editedCopy;
            if (IsNewAppointment) return true;
            if (s.Start != c.Start || s.Duration != c.Duration || s.AllDay != c.AllDay || s.Subject != c.Subject || s.Description != c.Description
                || s.Location != c.Location || !Equals(s.LabelKey, c.LabelKey) || !Equals(s.StatusKey, c.StatusKey) || !Equals(s.ResourceId, c.ResourceId)
                || s.HasReminder != c.HasReminder || (s.Type == AppointmentType.Pattern) != (c.Type == AppointmentType.Pattern))
                return true;
            if (c.Type == AppointmentType.Pattern && s.RecurrenceInfo != null && s.RecurrenceInfo.ToXml() != c.RecurrenceInfo.ToXml()) return true;
            return c.CustomFields.Names.Any(n => !Equals(c.CustomFields[n], s.CustomFields[n]));
        }

        /// <summary>False when the edited times clash with the same resource's appointments and the scheduler forbids it.</summary>
        public virtual bool IsConflictResolved()
        {
            if (control == null) return true;
            return !control.HasConflicts(source, editedCopy);
        }

        /// <summary>Copies the edited values to the source; a new appointment is added to the storage.</summary>
        public virtual void ApplyChanges()
        {
            var target = source;
            bool typeChanges = (source.Type == AppointmentType.Pattern) != (editedCopy.Type == AppointmentType.Pattern);
            if (typeChanges && !IsNewAppointment && Storage != null)
            {
                // a single appointment became a series (or back): the old one is replaced by a new one
                var replacement = CopyOf(editedCopy);
                Storage.Appointments.Remove(source);
                Storage.Appointments.Add(replacement);
                source = replacement;
                editedCopy = CopyOf(replacement);
                return;
            }
            if (typeChanges)
            {
                target = CopyOf(editedCopy);
                source = target;
            }
            target.BeginUpdate();
            target.AssignTimes(editedCopy.Start, editedCopy.Duration);
            target.CopyValuesFrom(editedCopy);
            if (target.Type == AppointmentType.Pattern && editedCopy.RecurrenceInfo != null)
            {
                if (target.RecurrenceInfo == null) target.SetRecurrenceInfo(editedCopy.RecurrenceInfo.Clone(false));
                else target.RecurrenceInfo.Assign(editedCopy.RecurrenceInfo);
            }
            target.dirty = true;
            target.EndUpdate();
            if (IsNewAppointment && Storage != null)
            {
                Storage.Appointments.Add(target);
                IsNewAppointment = Storage.Appointments.IsNewAppointment(target);
            }
        }
    }
}
