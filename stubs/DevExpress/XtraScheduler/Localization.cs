// Stand-in for DevExpress.XtraScheduler.Localization: the scheduler's own texts that the program reads by id.
using System.Collections.Generic;

namespace DevExpress.XtraScheduler.Localization
{
    /// <summary>Ids of the scheduler's texts; the reminder-form captions are 177..180 (the program uses those numbers).</summary>
    public enum SchedulerStringId
    {
        Caption_Reminder = 177,
        Caption_Reminders = 178,
        Caption_StartTime = 179,
        Caption_NAppointmentsAreSelected = 180
    }

    public static partial class SchedulerLocalizer
    {
        static readonly Dictionary<SchedulerStringId, string> texts = new Dictionary<SchedulerStringId, string>
        {
            { SchedulerStringId.Caption_Reminder, "{0} Reminder" },
            { SchedulerStringId.Caption_Reminders, "{0} Reminders" },
            { SchedulerStringId.Caption_StartTime, "Start time: {0}" },
            { SchedulerStringId.Caption_NAppointmentsAreSelected, "{0} appointments are selected" },
        };

        public static string GetString(SchedulerStringId id)
        {
            string s;
            return texts.TryGetValue(id, out s) ? s : id.ToString();
        }
    }
}
