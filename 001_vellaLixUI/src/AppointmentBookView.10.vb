' Builds the scheduler's right-click menu for the appointment book form, choosing items by what
' lies under the mouse: an appointment, a Day-view cell or resource header, another cell, or
' anything else. The popup handler stores the selection in form fields such as _aptSelected,
' _appointment, _client, _AppointmentReminder and the practitioner and date fields.
' CopyAppointment reads _aptSelected later, so it relies on the popup handler having run for the
' current right-click. Menu items are rebuilt as new objects on every popup. CopyAppointment
' clones the selected appointment at day intervals and registers each copy with the presenter.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Every return path first removes the stock all-day and recurring entries; only an appointment
    ''' hit gets past the If block. Any exception in the outer Try ends the handler silently, and
    ''' the menu is shown as built up to that point.
    ''' </summary>
    Private Sub schAppointments_PreparePopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles schAppointments.PopupMenuShowing

        ' Clears the selection left over from the previous popup so a hit on empty space carries
        ' no stale appointment or client; New System.Guid is Guid.Empty.
        _appointment = Nothing
        _appointmentGUID = New System.Guid
        _client = Nothing

        ' Despite its name, this local holds the ClientHasArrived custom field; it later becomes
        ' the check state of the Client has arrived item.
        Dim googleSyncEnabled As Boolean

        Try

            ' capture object selected
            Dim pt As New Point(schAppointments.PointToClient(MousePosition).X, schAppointments.PointToClient(MousePosition).Y)
            ' Uses the mouse position converted to scheduler coordinates, because the event
            ' arguments do not give the clicked point.
            Dim hitInfo As SchedulerHitInfo = schAppointments.ActiveView.ViewInfo.CalcHitInfo(pt, False)

            ' Any of these four raw hit-test codes is treated as a hit on an appointment, and the
            ' hit's ViewInfo is cast to AppointmentViewInfo.
            If hitInfo.HitTest = 1024 Or hitInfo.HitTest = 512 Or hitInfo.HitTest = 128 Or hitInfo.HitTest = 256 Then
                Dim apptViewInfo As AppointmentViewInfo = hitInfo.ViewInfo

                ' _aptSelected is the scheduler-side appointment; _appointment, set below, is the
                ' matching presenter object found by GetAppointment.
                _aptSelected = apptViewInfo.Appointment

                ' get client has arrived flag
                googleSyncEnabled = _aptSelected.CustomFields("ClientHasArrived")

                ' lookup presenter appointments for appointmentGUID
                _appointment = GetAppointment(_aptSelected)
                AppointmentGUID = _appointment.AppointmentGUID

                ' lookup presenter client for client surname
                _client = _aptSelected.CustomFields("Client")
                ClientFirstLastName = _aptSelected.Subject

                ' When the GUID is not empty, the presenter appointment is read again from the
                ' Appointments lookup by that GUID, replacing the one GetAppointment returned.
                If _appointmentGUID <> New System.Guid Then _appointment = Appointments.Lookup(_appointmentGUID)

                ' Makes sure every right-clicked appointment has a reminder record: if none
                ' exists, one is created in the appointment's own session and saved at once;
                ' otherwise the first reminder in the collection is used.
                If IsNothing(_appointment.AppointmentReminder) OrElse _appointment.AppointmentReminder.Count = 0 Then
                    _AppointmentReminder = New AppointmentReminder(_appointment.Session)
                    _AppointmentReminder.Appointment = GetAppointment(_aptSelected)
                    _appointment.Session.Save(_AppointmentReminder)
                Else
                    _AppointmentReminder = _appointment.AppointmentReminder(0)
                End If

            ElseIf (hitInfo.HitTest = SchedulerHitTest.Cell AndAlso schAppointments.ActiveViewType = SchedulerViewType.Day) Or hitInfo.HitTest = SchedulerHitTest.ResourceHeader Then

                ' option C0043.1 Change to attach event handler onto menu item event handler to add item; need to know which practitioner's day is to be printed
                schAppointments.ActiveView.ViewInfo.CalcHitInfo(pt, True)
                ' The selected resource Id is assumed to convert to an integer practitioner id; if
                ' the conversion fails, the outer Catch ends the handler.
                _apptDayPrintPractitionerid = CInt(schAppointments.ActiveView.SelectedResource.Id)
                ' These fields record which practitioner and day the daily list, report and email
                ' items act on.
                _apptDayPrintSelectedDate = schAppointments.SelectedInterval.Start
                _apptDayPractitionerName = schAppointments.ActiveView.SelectedResource.Caption

                ' option C1717.0 Change to remove bruise menu in appointment list - changing to Google calendar menu
                mnuItmUploadWebCal = Nothing
                mnuItmUploadWebCal = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmUploadWebCal
                    .Caption = "Upload to Google"
                    .Image = My.Resources.google
                    ' Enabled only when the practitioner's user has Google sync switched on and
                    ' MainForm reports no sync running. If no open form is named MainForm, this
                    ' line throws and the outer Catch ends the handler.
                    .Enabled = GCalEnabled(_apptDayPrintPractitionerid) AndAlso Not CType(My.Application.OpenForms("MainForm"), MainForm).GetGoogleSyncInProgress()
                End With
                e.Menu.Items.Add(mnuItmUploadWebCal)

                mnuItmDailyApptList = Nothing
                mnuItmDailyApptList = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmDailyApptList
                    .BeginGroup = True
                    .Caption = "Daily Appointment List"
                    .Image = My.Resources.location_config_16
                End With
                e.Menu.Items.Add(mnuItmDailyApptList)


                mnuItmClientManagementReport = Nothing
                mnuItmClientManagementReport = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmClientManagementReport
                    .BeginGroup = False
                    .Caption = "Client Management Report"
                    .Image = My.Resources.clients_16
                End With
                e.Menu.Items.Add(mnuItmClientManagementReport)

                mnuItmEmailDailyApptList = Nothing
                mnuItmEmailDailyApptList = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmEmailDailyApptList
                    .BeginGroup = True
                    .Caption = "Email Appointment List to Practitioner"
                    .Image = My.Resources.mail_next_16
                End With
                e.Menu.Items.Add(mnuItmEmailDailyApptList)

                mnuItmFreeTime = Nothing
                mnuItmFreeTime = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmFreeTime
                    .Caption = "Find Free Time..."
                    .Image = My.Resources.calendar_search_16
                End With
                ' Inserted at index 0 rather than appended, so Find Free Time is the first entry.
                e.Menu.Items.Insert(0, mnuItmFreeTime)

                e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAllDayEvent)
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringAppointment)
                ' Returns so that the appointment-specific items further down are never added for
                ' a cell or header click.
                Return
            ElseIf hitInfo.HitTest = SchedulerHitTest.Cell Then

                ' option C0043.1 Need to know which practitioner's day is to be printed
                _apptDayPrintPractitionerid = CInt(schAppointments.ActiveView.SelectedResource.Id)
                _apptDayPrintSelectedDate = schAppointments.SelectedInterval.Start

                mnuItmFreeTime = Nothing
                mnuItmFreeTime = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmFreeTime
                    .Caption = "Find Free Time..."
                    .Image = My.Resources.calendar_search_16
                End With
                e.Menu.Items.Insert(0, mnuItmFreeTime)

                e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAllDayEvent)
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringAppointment)
                Return
            Else
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAllDayEvent)
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringAppointment)
                Return
            End If

            ' Client items are added only for appointments with type id 1; other types skip
            ' straight to the stock-menu adjustments below.
            If Not IsNothing(_appointment) AndAlso _appointment.AppointmentTypeID = 1 Then

                ' check user permissions with selected client
                If Not ViewAllClients AndAlso Not PermissionsManager.CanAccessClient(_client.ClientGUID) Then

                    ' no menu display
                    e.Menu.Items.Clear()
                    Return

                Else

                    mnuItmShowAllClientAppointments = Nothing
                    mnuItmShowAllClientAppointments = New DevExpress.Utils.Menu.DXMenuItem
                    With mnuItmShowAllClientAppointments
                        .BeginGroup = True
                        .Caption = "Show all Appointments..."
                        .Image = My.Resources.calendar_month_16
                    End With
                    e.Menu.Items.Add(mnuItmShowAllClientAppointments)

                    mnuItmGotoClientDetails = Nothing
                    mnuItmGotoClientDetails = New DevExpress.Utils.Menu.DXMenuItem
                    With mnuItmGotoClientDetails
                        .BeginGroup = True
                        .Caption = "Client Details..."
                        .Image = My.Resources.user_16
                    End With
                    e.Menu.Items.Add(mnuItmGotoClientDetails)

                    ' option C1779 SMS Feature
                    mnuItmSendClientSMS = Nothing
                    mnuItmSendClientSMS = New DevExpress.Utils.Menu.DXMenuItem
                    With mnuItmSendClientSMS
                        .Caption = "Send SMS..."
                        .Image = My.Resources.telephone_16
                    End With
                    e.Menu.Items.Add(mnuItmSendClientSMS)

                    ' option C1779 SMS Confirmation
                    mnuItmSendConfirmationSMS = Nothing
                    mnuItmSendConfirmationSMS = New DevExpress.Utils.Menu.DXMenuItem
                    With mnuItmSendConfirmationSMS
                        .Caption = "Send Confirmation SMS..."
                        .Image = My.Resources.telephone_info_16
                        Dim args As New DevExpress.Utils.SuperToolTipSetupArgs
                        args.Contents.Text = "Send the Client an SMS Confirmation message about the selected appointment."
                        args.Title.Text = "SMS Confirmation"
                        Dim superTip As New DevExpress.Utils.SuperToolTip
                        superTip.Setup(args)
                        mnuItmSendConfirmationSMS.SuperTip = superTip
                    End With
                    e.Menu.Items.Add(mnuItmSendConfirmationSMS)

                    ' Each reminder channel that is switched on adds one item. If the reminder was
                    ' already sent, the caption changes and the item is disabled so it cannot be
                    ' sent twice. Images come from fixed positions in ImageCollection1.
                    If Not IsNothing(_AppointmentReminder) Then

                        ' option C1779 SMS Enable Reminder Communications 
                        ' client n appointment reminder functionality setup at time of creation - manage the content for later time
                        If _AppointmentReminder.AppointmentSMSReminder = True Then

                            mnuItmSendClientSMSReminder = Nothing
                            mnuItmSendClientSMSReminder = New DevExpress.Utils.Menu.DXMenuItem
                            If Not _AppointmentReminder.AppointmentSMSReminderSent Then
                                mnuItmSendClientSMSReminder.Caption = "Send SMS Reminder..."
                                mnuItmSendClientSMSReminder.Image = Me.ImageCollection1.Images(0)
                            Else
                                mnuItmSendClientSMSReminder.Caption = "SMS Reminder Sent"
                                mnuItmSendClientSMSReminder.Image = Me.ImageCollection1.Images(1)
                                mnuItmSendClientSMSReminder.Enabled = False
                            End If

                            e.Menu.Items.Add(mnuItmSendClientSMSReminder)

                        End If

                        If _AppointmentReminder.AppointmentEmailReminder = True Then

                            mnuItmSendClientEmailReminder = Nothing
                            mnuItmSendClientEmailReminder = New DevExpress.Utils.Menu.DXMenuItem
                            If Not _AppointmentReminder.AppointmentEmailReminderSent Then
                                mnuItmSendClientEmailReminder.Caption = "Send Email Reminder..."
                                mnuItmSendClientEmailReminder.Image = Me.ImageCollection1.Images(2)
                            Else
                                mnuItmSendClientEmailReminder.Caption = "Email Reminder Sent"
                                mnuItmSendClientEmailReminder.Image = Me.ImageCollection1.Images(3)
                                mnuItmSendClientEmailReminder.Enabled = False
                            End If

                            e.Menu.Items.Add(mnuItmSendClientEmailReminder)

                        End If

                        If _AppointmentReminder.AppointmentPhoneReminder = True Then

                            mnuItmSendClientPhoneReminder = Nothing
                            mnuItmSendClientPhoneReminder = New DevExpress.Utils.Menu.DXMenuCheckItem
                            With mnuItmSendClientPhoneReminder
                                If Not _AppointmentReminder.AppointmentPhoneReminderSent Then
                                    .Caption = "Phone call reminder..."
                                    .Image = Me.ImageCollection1.Images(7)
                                Else
                                    .Caption = "Phone reminder completed"
                                    .Image = Me.ImageCollection1.Images(8)
                                    .Enabled = False
                                End If
                                e.Menu.Items.Add(mnuItmSendClientPhoneReminder)
                            End With

                        End If

                    End If

                    ' option C2073.2 & C6.1.0 Client Letters Dropping Off CSC Letters v746
                    If _aptSelected.CustomFields("AppointmentConfirmationLetter") Then

                        mnuItmPrintAppointmentLetter = Nothing
                        mnuItmPrintAppointmentLetter = New DevExpress.Utils.Menu.DXMenuItem
                        With mnuItmPrintAppointmentLetter
                            If Not CBool(_aptSelected.CustomFields("AppointmentConfirmationLetterSent")) Then
                                .Caption = "Print confirmation letter..."
                                .Image = Me.ImageCollection1.Images(4)
                            Else
                                .Caption = "Confirmation letter printed on " & _aptSelected.CustomFields("AppointmentConfirmationLetterDate")
                                .Image = Me.ImageCollection1.Images(5)
                                .Enabled = False
                            End If
                            e.Menu.Items.Add(mnuItmPrintAppointmentLetter)
                        End With

                    End If

                    ' The invoice and quote items exclude each other. A quote-linked appointment
                    ' gets no invoice item, and an invoiced one gets no quote items. For example,
                    ' if an appointment is linked to a quote and not invoiced, only Go to Quote
                    ' (tag GotoQ) and Unlink Quote (tag UnlinkQ) appear.
                    mnuItmCreateInvoice = Nothing
                    If Not IsAppointmentLinkedToQuote(_appointment) Then

                        ' tag is now used because it allows more flexibility once tranlations are added; english captiosn may differ from u.i locale
                        mnuItmCreateInvoice = New DevExpress.Utils.Menu.DXMenuCheckItem
                        With mnuItmCreateInvoice
                            .BeginGroup = True
                            ' The check mark shows the existing state, and the Tag records which
                            ' action the item stands for.
                            .Checked = IsAppointmentInvoiced(_appointment)
                            If .Checked Then
                                .Caption = "Go to Invoice..."
                                .Tag = "Goto"
                            Else
                                .Caption = "Create Invoice..."
                                .Tag = "Create"
                            End If
                        End With

                        e.Menu.Items.Add(mnuItmCreateInvoice)

                    End If

                    mnuItmCreateQuote = Nothing
                    mnuItmLinkQuote = Nothing
                    If Not IsAppointmentInvoiced(_appointment) Then

                        mnuItmCreateQuote = New DevExpress.Utils.Menu.DXMenuCheckItem
                        With mnuItmCreateQuote
                            .BeginGroup = True
                            .Checked = IsAppointmentLinkedToQuote(_appointment)
                            If .Checked Then
                                .Caption = "Go to Quote..."
                                .Tag = "GotoQ"
                            Else
                                .Caption = "Create Quote..."
                                .Tag = "CreateQ"
                            End If
                        End With

                        e.Menu.Items.Add(mnuItmCreateQuote)

                        ' Or evaluates both sides, so GetUnlinkedQuotes is always called. The link
                        ' item appears when a quote is already linked (to unlink it) or when at
                        ' least one unlinked quote exists to link.
                        If IsAppointmentLinkedToQuote(_appointment) Or presenter.GetUnlinkedQuotes(_appointment).Count > 0 Then
                            mnuItmLinkQuote = New DevExpress.Utils.Menu.DXMenuCheckItem
                            With mnuItmLinkQuote
                                .BeginGroup = True
                                .Checked = IsAppointmentLinkedToQuote(_appointment)
                                If .Checked Then
                                    .Caption = "Unlink Quote..."
                                    .Tag = "UnlinkQ"
                                Else
                                    .Caption = "Link to Quote..."
                                    .Tag = "LinkQ"
                                End If
                            End With

                            e.Menu.Items.Add(mnuItmLinkQuote)
                        End If

                    End If

                    ' option C1328 implementation of end to end tasks functionality - not really tasks
                    mnuItmClientTasks = Nothing
                    mnuItmClientTasks = New DevExpress.Utils.Menu.DXMenuItem

                    ' The count of incomplete tasks picks the icon: 0 uses the cabinet image, 1 to
                    ' 9 use ImagesRedNumeric at count minus one (3 tasks gives Images(2)), and 10
                    ' or more share Images(9).
                    Dim incompleteTasks As Integer = presenter.GetIncompleteTasks(_client)

                    With mnuItmClientTasks
                        .Caption = "Tasks..."
                        Select Case incompleteTasks
                            Case 0
                                .Image = My.Resources.cabinet_16
                            Case Is < 10
                                .Image = Me.ImagesRedNumeric.Images(incompleteTasks - 1)
                            Case Else
                                .Image = Me.ImagesRedNumeric.Images(9)
                        End Select
                    End With
                    e.Menu.Items.Add(mnuItmClientTasks)
                    ' The handler is attached to the item created on this popup; since the item is
                    ' rebuilt each time, handlers do not pile up on a single object.
                    AddHandler mnuItmClientTasks.Click, AddressOf ShowClientTaskForm

                    ' option C0004.0 Add 'check-in' button to appointment book appointment right clock menu
                    mnuItmClientHasArrived = Nothing
                    mnuItmClientHasArrived = New DevExpress.Utils.Menu.DXMenuCheckItem
                    With mnuItmClientHasArrived
                        .BeginGroup = True
                        .Caption = "Client has arrived"
                        ' The check state comes from the ClientHasArrived custom field read
                        ' earlier.
                        .Checked = googleSyncEnabled
                    End With
                    e.Menu.Items.Add(mnuItmClientHasArrived)

                    ' C1956
                    mnuItmCopyAppointment = Nothing
                    mnuItmCopyAppointment = New DevExpress.Utils.Menu.DXMenuItem
                    With mnuItmCopyAppointment
                        .BeginGroup = True
                        .Caption = "Copy Appointment"
                        .Image = My.Resources.copy_16
                    End With
                    e.Menu.Items.Add(mnuItmCopyAppointment)
                    AddHandler mnuItmCopyAppointment.Click, AddressOf CopyAppointment

                End If

            End If

            ' replacing standard menus
            Try

                ' Renames the stock submenus found by these ids; the inner Try keeps a missing
                ' submenu from ending the handler before Open and the recurrence items are added.
                e.Menu.GetPopupMenuById(OutstandingBalanceIndex).Caption = "Location"
                e.Menu.GetPopupMenuById(RedFlagIndex).Caption = "Set Status as..."

            Catch ex As Exception
                ' some appointments do not have an outstanding balance or status options
            End Try

            ' C1956 option for todo and break times
            If Not _appointment Is Nothing AndAlso _appointment.AppointmentTypeID = 3 AndAlso Not e.Menu.Items.Contains(mnuItmCopyAppointment) Then
                mnuItmCopyAppointment = Nothing
                mnuItmCopyAppointment = New DevExpress.Utils.Menu.DXMenuItem
                With mnuItmCopyAppointment
                    .BeginGroup = True
                    .Caption = "Copy Appointment"
                    .Image = My.Resources.copy_16
                End With
                e.Menu.Items.Add(mnuItmCopyAppointment)
                AddHandler mnuItmCopyAppointment.Click, AddressOf CopyAppointment
            End If

            ' turn off menu item if empty otherwise blank menu appears
            If CType(e.Menu.GetPopupMenuById(OutstandingBalanceIndex), DevExpress.Utils.Menu.DXSubMenuItem).Items.Count = 1 Then
                e.Menu.GetPopupMenuById(OutstandingBalanceIndex).Visible = False
            End If

            ' remove menu and not just reposition to prevent the menu actions occuring after object added below
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.OpenAppointment)

            mnuItmOpenAppointment = Nothing
            mnuItmOpenAppointment = New DevExpress.Utils.Menu.DXMenuItem
            With mnuItmOpenAppointment
                .BeginGroup = False
                .Caption = "Open"
            End With
            e.Menu.Items.Add(mnuItmOpenAppointment)
            ' Moved to position 0 so the custom Open replaces the stock one at the top.
            e.Menu.MoveMenuItem(mnuItmOpenAppointment, 0)

            ' Removes the stock Edit Series and drag entries; a custom Edit Series is added back
            ' only for recurring appointments.
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.EditSeries)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.AppointmentDragMenu)

            ' Only recurrence types other than Normal get Edit Series, placed at position 1 just
            ' under Open.
            If _aptSelected.RecurrencePattern IsNot Nothing AndAlso _aptSelected.RecurrencePattern.Type <> AppointmentType.Normal Then
                mnuItmEditSeries = Nothing
                mnuItmEditSeries = New DevExpress.Utils.Menu.DXMenuItem
                mnuItmEditSeries.Caption = "Edit Series"
                e.Menu.Items.Add(mnuItmEditSeries)
                e.Menu.MoveMenuItem(mnuItmEditSeries, 1)
            End If

            If _aptSelected.RecurrencePattern IsNot Nothing Then
                ' An occurrence changed from its series (IsException) gets Restore Default State
                ' at position 2, after Open and Edit Series.
                If _aptSelected.IsException Then

                    mnuItmRestoreOccurence = Nothing
                    mnuItmRestoreOccurence = New DevExpress.Utils.Menu.DXMenuItem
                    With mnuItmRestoreOccurence
                        .Caption = "Restore Default State"
                        .BeginGroup = True
                    End With
                    e.Menu.Items.Add(mnuItmRestoreOccurence)
                    e.Menu.MoveMenuItem(mnuItmRestoreOccurence, 2)
                End If
            End If

            ' do not allow a booking slot with the free-slot client to be flagged red since it is a FREE appointment.
            If _client.ToString.Equals("99999999-9999-9999-9999-999999999999") Then
                ' Both status and location submenus are hidden for this client, not only the red
                ' flag.
                e.Menu.GetPopupMenuById(RedFlagIndex).Visible = False
                e.Menu.GetPopupMenuById(OutstandingBalanceIndex).Visible = False
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens the task dialog for the current appointment date and client GUID, and reloads tasks
    ''' only when the dialog returns OK.
    ''' </summary>
    Private Sub ShowClientTaskForm(ByVal sender As Object, ByVal e As EventArgs)

        Using dialog As New TasksForm(Appointment.AppointmentDate, Client.ClientGUID)
            Select Case dialog.ShowDialog()
                Case DialogResult.OK
                    LoadTasks()
            End Select
        End Using

    End Sub

    Private Function GCalEnabled(ByVal apptDayPrintPractitionerid1 As Integer) As Boolean

        ' The practitioner id from the selected resource is used as the key into _userList; the
        ' result is that user's GoogleSyncEnabled flag.
        Return _userList.Lookup(apptDayPrintPractitionerid1).GoogleSyncEnabled

    End Function

    ''' <summary>
    ''' Makes copies only when the dialog returns OK with a positive Duration and Occurences; And
    ''' evaluates all three conditions. Copy i starts Duration × i days after the original: Duration
    ''' 7 with 3 occurrences gives starts at +7, +14 and +21 days.
    ''' </summary>
    Private Sub CopyAppointment(ByVal sender As Object, ByVal e As EventArgs)

        Using dialog As New AppointmentCopy(_aptSelected.Start, Appointment.AppointmentReferralGUID)
            If dialog.ShowDialog() = DialogResult.OK And dialog.Duration > 0 And dialog.Occurences > 0 Then
                Dim offsetDays As Long = dialog.Duration
                For i As Integer = 1 To dialog.Occurences
                    MainForm.ShowNewWaitDialog(String.Format("Copying Appointment/s... {0} of {1}", i, dialog.Occurences))

                    ' Each copy is added inside its own BeginUpdate/EndUpdate pair, so the storage
                    ' commits it before GetAppointment looks up the matching presenter
                    ' appointment.
                    schAppointments.Storage.BeginUpdate()
                    Dim apt As DevExpress.XtraScheduler.Appointment = _aptSelected.Copy
                    With apt
                        ' Sets the form's AppointmentGUID property, not a member of apt, since it
                        ' has no leading dot.
                        AppointmentGUID = Guid.Empty
                        .Start = _aptSelected.Start.AddDays(offsetDays * i)

                        ' Resets the state carried over by Copy (letter sent, arrived, cancelled,
                        ' invoiced and external entry id), stamps the creation time and user, and
                        ' applies the default status, so each copy starts as a fresh booking.
                        .CustomFields("AppointmentConfirmationLetterSent") = False
                        .CustomFields("AppointmentCreated") = Now
                        .CustomFields("AppointmentCreatedBy") = UserID
                        .CustomFields("ClientHasArrived") = False
                        .CustomFields("AppointmentCancelled") = False
                        .CustomFields("CancellationReasonGUID") = Nothing
                        .CustomFields("OutlookEntryID") = Nothing
                        .CustomFields("AppointmentInvoiced") = False
                        .StatusKey = My.MyApplication.MPS.StatusIDDefault
                    End With
                    schAppointments.Storage.Appointments.Add(apt)
                    schAppointments.Storage.EndUpdate()

                    Dim appt = GetAppointment(apt)
                    ' Each copy gets a consultation and a reminder with the same SMS, email and
                    ' phone flags as the source appointment's reminder.
                    presenter.AddConsultation(appt.AppointmentGUID)
                    presenter.AddAppointmentReminder(appt, AppointmentReminder.AppointmentSMSReminder, AppointmentReminder.AppointmentEmailReminder, AppointmentReminder.AppointmentPhoneReminder)
                    ' The wait dialog is shown and hidden once per copy, with a caption that
                    ' counts progress such as "2 of 3".
                    MainForm.HideNewWaitDialog()
                Next i
            End If
        End Using

        ' Client is cleared once the dialog closes, whether or not any copies were made.
        Client = Nothing

    End Sub

End Class
End Namespace
