// Stand-in for DevExpress.XtraScheduler.SchedulerStorage.CreateOutlookExportSynchronizer (DevExpress Scheduler):
// the exporter that writes the storage's appointments into an Outlook calendar folder stand-in.
namespace DevExpress.XtraScheduler
{
    public partial class SchedulerStorage
    {
        public DevExpress.XtraScheduler.Exchange.AppointmentExportSynchronizer CreateOutlookExportSynchronizer()
        {
            return new DevExpress.XtraScheduler.Exchange.AppointmentExportSynchronizer(this);
        }
    }
}
