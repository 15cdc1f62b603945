Public Interface IPractitionerScheduleEditView
    Inherits IGenericApptEdit

    ''' <summary>
    ''' The availability period being edited and the practitioner schedule's scheduler.
    ''' </summary>
    Property apt As DevExpress.XtraScheduler.Appointment
    Property schedular As MPSchedulerControl

End Interface
