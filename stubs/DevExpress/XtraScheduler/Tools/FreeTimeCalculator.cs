// Stand-in for DevExpress.XtraScheduler.Tools.FreeTimeCalculator: finds the first gap of a given length in an
// interval that a resource's appointments leave free.
using System;
using System.Linq;

namespace DevExpress.XtraScheduler.Tools
{
    public partial class FreeTimeCalculator
    {
        public FreeTimeCalculator(SchedulerStorage storage) { Storage = storage; }
        public SchedulerStorage Storage { get; private set; }

        /// <summary>The resource's appointments in the interval (a subclass may leave some out).</summary>
        protected virtual AppointmentBaseCollection GetAppointments(TimeInterval interval, Resource resource)
        {
            return Storage.GetAppointments(interval).FindAll(a => resource == null || resource.Id is EmptyResourceId || ResourceBaseCollection.KeyEquals(a.ResourceId, resource.Id));
        }

        /// <summary>The first (forward) or last (backward) free span of the duration inside the interval; an empty interval when there is none.</summary>
        public TimeInterval FindFreeTimeInterval(TimeInterval interval, Resource resource, TimeSpan duration, bool forward)
        {
            var busy = GetAppointments(interval, resource).OrderBy(a => a.Start).ToList();
            if (forward)
            {
                var t = interval.Start;
                foreach (var a in busy)
                {
                    if (a.Start - t >= duration) return new TimeInterval(t, duration);
                    if (a.End > t) t = a.End;
                }
                return interval.End - t >= duration ? new TimeInterval(t, duration) : new TimeInterval();
            }
            var e = interval.End;
            foreach (var a in busy.OrderByDescending(x => x.End))
            {
                if (e - a.End >= duration) return new TimeInterval(e - duration, duration);
                if (a.Start < e) e = a.Start;
            }
            return e - interval.Start >= duration ? new TimeInterval(e - duration, duration) : new TimeInterval();
        }
    }
}
