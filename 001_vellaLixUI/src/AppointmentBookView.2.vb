' Releases the appointment book form's resources, including its ribbon, dock manager and scheduler
' storage, then clears MainForm.ApptBook.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraRichEdit
Imports DevExpress.DataAccess.Native.Data
Imports vellaLix.PelvaRio
Imports vellaLix.MPData

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule

    ''' <summary>
    ''' Shared, so a single value holds across every instance of this form.
    ''' </summary>
    Public Shared AppointmentSelectedFromOutside As Boolean = False

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            ' Each control is set to Nothing after disposal, so a repeated Dispose call skips it.
            If RibbonControl2 IsNot Nothing Then RibbonControl2.Dispose() : RibbonControl2 = Nothing
            If DockManager1 IsNot Nothing Then DockManager1.Dispose() : DockManager1 = Nothing
            If SchedulerStorage1 IsNot Nothing Then SchedulerStorage1.Dispose() : SchedulerStorage1 = Nothing
        End If
        MyBase.Dispose(disposing)
        ' This runs whether disposing is True or False, after the base form has finished
        ' disposing.
        MainForm.ApptBook = Nothing
    End Sub

End Class
End Namespace
