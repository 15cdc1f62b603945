// Stand-in for DevExpress.XtraScheduler.SchedulerControl (part): when it is first shown, the scheduler asks for the
// appointments of its visible interval (FetchAppointments), as it does whenever that interval changes.
namespace DevExpress.XtraScheduler
{
    public partial class SchedulerControl
    {
        bool shown;

        void FetchOnFirstShow()
        {
            if (shown || storage == null || fetching) return;
            shown = true;
            fetching = true;
            try { storage.RaiseFetch(VisibleInterval); } finally { fetching = false; }
        }
    }
}
