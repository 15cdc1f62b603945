' Builds a one-day appointment report for one practitioner from an in-memory scheduler storage
' plus database lookup tables. The constructor stores the date, practitioner and storage in report
' parameters and a field. When printing begins, BeforePrint gets a connection string and passes it
' to ProcessSQL. ProcessSQL points every table adapter at that connection, expands the
' practitioner's appointments (recurring ones included) into rows through ProcessAppt, then fills
' the lookup tables. The storage must be supplied through the constructor before printing, because
' ProcessSQL reads it.
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler

Namespace vellaLix.UI

    Public Class ApptBook_DailyReport
        ''' <summary>
        ''' Set only by the constructor and read only by ProcessSQL, so it must be non-null by the
        ''' time the report prints.
        ''' </summary>
        Dim schedulerStorage As SchedulerStorage

        Public Sub New(SelectedDate As DateTime, PractitionerID As Integer, PractitionerName As String, schStorage As SchedulerStorage)

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.lblHeader.Text = "Appointments: " & PractitionerName & "  " & Format(SelectedDate, "d")
            ' These parameter values drive the filtering later: PractitionerID is matched against
            ' each appointment's ResourceId, and AppointmentDate against each start date in
            ' ProcessAppt.
            Me.AppointmentDate.Value = SelectedDate
            Me.PractitionerID.Value = PractitionerID
            Me.PractitionerName.Value = PractitionerName
            Me.schedulerStorage = schStorage

        End Sub

        Private Sub ProcessSQL(ByVal cn As String)

            ' Each adapter's connection must be set before its Fill call at the end of this
            ' method, because Fill queries through that connection.
            AddressTableAdapter1.Connection.ConnectionString = cn
            PhoneTableAdapter1.Connection.ConnectionString = cn
            PhoneTypeTableAdapter1.Connection.ConnectionString = cn
            AddressTypeTableAdapter1.Connection.ConnectionString = cn
            ClientTableAdapter1.Connection.ConnectionString = cn
            ReferralTableAdapter1.Connection.ConnectionString = cn
            ReferrersTableAdapter1.Connection.ConnectionString = cn
            PostcodeTableAdapter1.Connection.ConnectionString = cn
            ItemsTableAdapter1.Connection.ConnectionString = cn


            For i As Integer = 0 To schedulerStorage.Appointments.Count - 1
                Dim apt As DevExpress.XtraScheduler.Appointment = schedulerStorage.Appointments(i)
                ' Equals on boxed values also compares their types, so a ResourceId holding the
                ' same number as a different numeric type does not match.
                If apt.ResourceId.Equals(PractitionerID.Value) Then
                    ' Any appointment that is not Normal goes to the else branch and is expanded
                    ' as a recurrence pattern. The occurrence interval runs to the recurrence end
                    ' plus one duration so that the last occurrence is included.
                    If apt.Type = DevExpress.XtraScheduler.AppointmentType.Normal Then
                        ProcessAppt(apt)
                    Else
                        'Get all the occurences of the recurrence apt.
                        'Select only the ones we want then process them.
                        'create a list of appoitnments for this series of recurring apts
                        Dim aptList As AppointmentBaseCollection = OccurrenceCalculator.CreateInstance(apt.RecurrenceInfo).CalcOccurrences(New TimeInterval(apt.RecurrenceInfo.Start, apt.RecurrenceInfo.End + apt.Duration), apt)
                        'exceptions of the series
                        Dim aptListEx As AppointmentBaseCollection = apt.GetExceptions()
                        'check and remove occurrences cancelled or changed
                        For j As Integer = 0 To aptList.Count - 1
                            ' Flags whether an exception in the series falls on the same calendar
                            ' date as this occurrence.
                            Dim isChanged As Boolean = False
                            For k As Integer = 0 To aptListEx.Count - 1
                                ' Exceptions are matched by date only. For example, if a Tuesday
                                ' 10:00 occurrence was moved to Tuesday 14:00, the exception is
                                ' processed and the 10:00 occurrence is skipped. If that
                                ' occurrence was deleted, nothing is output for that day.
                                If aptList(j).Start.Date.Equals(aptListEx(k).Start.Date) Then
                                    isChanged = True
                                    If aptListEx(k).Type <> AppointmentType.DeletedOccurrence Then
                                        ProcessAppt(aptListEx(k))
                                    End If
                                End If
                            Next
                            ' Occurrences with no exception on their date are processed as
                            ' generated.
                            If isChanged = False Then
                                ProcessAppt(aptList(j))
                            End If

                        Next
                    End If

                End If
            Next

            ' The lookup tables are filled only after all appointment rows have been added, so one
            ' dataset holds both the appointments and their related data.
            ClientTableAdapter1.Fill(Me.AppointmentDayList1.Client)
            PhoneTableAdapter1.Fill(Me.AppointmentDayList1.Phone)
            PhoneTypeTableAdapter1.Fill(Me.AppointmentDayList1.PhoneType)
            AddressTableAdapter1.Fill(Me.AppointmentDayList1.Address)
            AddressTypeTableAdapter1.Fill(Me.AppointmentDayList1.AddressType)
            PostcodeTableAdapter1.Fill(Me.AppointmentDayList1.Postcode)
            ReferralTableAdapter1.Fill(Me.AppointmentDayList1.Referral)
            ReferrersTableAdapter1.Fill(Me.AppointmentDayList1.Referrers)
            ItemsTableAdapter1.Fill(Me.AppointmentDayList1.Items)

        End Sub
        Private Sub ApptBook_DailyReport_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

            ' The connection string is taken from the shared configuration's command object and is
            ' not stored in this class.
            Dim cn As String = CalteBex.Config.getDBCommand().Connection.ConnectionString

            Call ProcessSQL(cn)

        End Sub

        ''' <summary>
        ''' Skips any appointment whose start date differs from the report date. The time of day is
        ''' ignored, so an appointment at 23:30 on the selected date is included.
        ''' </summary>
        Private Sub ProcessAppt(apt As DevExpress.XtraScheduler.Appointment)
            'only appointments on the selected date
            If apt.Start.Date.Equals(CDate(Me.AppointmentDate.Value)) Then
                Dim newAptDSRow As AppointmentDayList.AppointmentsRow = Me.AppointmentDayList1.Appointments.NewAppointmentsRow()
                With newAptDSRow
                    .AppointmentCancelled = apt.CustomFields("AppointmentCancelled")
                    .AppointmentDate = apt.CustomFields("AppointmentDate")
                    .AppointmentEndTime = apt.End
                    .AppointmentStartTime = apt.Start
                    ' The Client custom field must hold a Client object, because the cast fails on
                    ' any other type.
                    .ClientGUID = CType(apt.CustomFields("Client"), vellaLix.Data.Client).ClientGUID
                    If IsNothing(apt.CustomFields("AppointmentReferralGUID")) Then
                        ' With no referral, a default Guid is written instead of leaving the
                        ' column unset.
                        .AppointmentReferralGUID = New Guid
                    Else
                        ' The custom field holds a Referral object, so its ReferralGUID is copied
                        ' rather than the field itself.
                        .AppointmentReferralGUID = CType(apt.CustomFields("AppointmentReferralGUID"), vellaLix.Data.Referral).ReferralGUID
                    End If
                    .AppointmentNotes = apt.CustomFields("AppointmentNotes")
                    .AppointmentCreated = apt.CustomFields("AppointmentCreated")
                    .AppointmentCreatedBy = apt.CustomFields("AppointmentCreatedBy")
                    .ReminderSent = apt.CustomFields("ReminderSent")
                    .ClientHasArrived = apt.CustomFields("ClientHasArrived")
                    .AppointmentSMSReminder = apt.CustomFields("AppointmentSMSReminder")
                    .AppointmentSMSReminderSent = apt.CustomFields("AppointmentSMSReminderSent")
                    .AppointmentEmailReminder = apt.CustomFields("AppointmentEmailReminder")
                    .AppointmentEmailReminderSent = apt.CustomFields("AppointmentEmailReminderSent")
                    .AppointmentConfirmationLetter = apt.CustomFields("AppointmentConfirmationLetter")
                    .AppointmentConfirmationLetterSent = apt.CustomFields("AppointmentConfirmationLetterSent")
                    .AppointmentPhoneReminder = apt.CustomFields("AppointmentPhoneReminder")
                    .AppointmentPhoneReminderSent = apt.CustomFields("AppointmentPhoneReminderSent")
                    .PractitionerID = apt.ResourceId
                    .AllDay = False
                    .StatusID = apt.StatusKey
                    ' Occurrences and exceptions carry their own appointment type, so TypeID
                    ' records that type and not the type of the series pattern.
                    .TypeID = apt.Type
                    .LabelID = apt.LabelKey
                    .AppointmentTypeID = apt.CustomFields("AppointmentTypeID")
                    ' Each row gets a newly generated Guid. Rows from the same recurring series
                    ' therefore all have different AppointmentGUIDs.
                    .AppointmentGUID = System.Guid.NewGuid
                    .AppointmentInvoiced = apt.CustomFields("AppointmentInvoiced")
                    .ConsultationType = apt.Location
                    ' When no item is attached, AppointmentItemGUID is left unassigned on the new
                    ' row.
                    If Not IsNothing(apt.CustomFields("ItemGUID")) Then
                        .AppointmentItemGUID = CType(apt.CustomFields("ItemGUID"), vellaLix.Data.Items).ItemGUID
                    End If
                End With
                ' The row is added to the dataset's Appointments table only after every column
                ' above has been set.
                Me.AppointmentDayList1.Appointments.AddAppointmentsRow(newAptDSRow)
            End If

        End Sub


    End Class
End Namespace
