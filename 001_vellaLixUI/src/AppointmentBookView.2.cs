/*
 * Builds the scheduler's right-click menu for the appointment book and handles several of the
 * commands it offers. schAppointments_PreparePopupMenu hit-tests the cursor. On an appointment, it
 * loads the matching data appointment, its client and its reminder record into shared fields, then
 * adds client, reminder, invoice, task, arrival and copy items. On day or resource headers it adds
 * practitioner-level items instead. The handlers below read fields that the menu builder sets,
 * such as _aptSelected and _appointmentGUID. Several handlers end by setting Client to null.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.Utils.Menu;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;
using MyResources = vellaLix.UI.My.Resources.Resources;

namespace vellaLix.UI
{


    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule
    {
        #region "Mouse clicked events"
        /// <summary>
        /// Rebuilds the popup menu each time it opens. Only the appointment branch of the hit test
        /// falls through to the item-building code further down, because every header or empty-area
        /// branch returns early. Any exception while building is swallowed by the outer catch,
        /// which leaves the menu as far as it was built.
        /// </summary>
        private void schAppointments_PreparePopupMenu(object sender, PopupMenuShowingEventArgs e)
        {

            // Cleared first so that nothing from a previously clicked appointment survives when
            // this click lands on a header or on empty space.
            _appointment = null;
            _appointmentGUID = Guid.Empty;
            _client = null;
            try
            {
                // Converts the screen-space cursor position to scheduler client coordinates, which
                // is what CalcHitInfo works with.
                var mousePostion = new Point(schAppointments.PointToClient(Control.MousePosition).X, schAppointments.PointToClient(Control.MousePosition).Y);
                // Hit-tests with false, and the HitTest result decides which of the four branches
                // builds the menu.
                var hit = schAppointments.ActiveView.ViewInfo.CalcHitInfo(mousePostion, false);

                // Clicks on the appointment body or on any of its move or resize edges all count
                // as clicking the appointment. The single | evaluates every comparison.
                if (hit.HitTest == SchedulerHitTest.AppointmentContent | hit.HitTest == SchedulerHitTest.AppointmentResizingBottomEdge
                    | hit.HitTest == SchedulerHitTest.AppointmentMoveEdge
                    | hit.HitTest == SchedulerHitTest.AppointmentResizingTopEdge)
                {
                    // In these hit cases the view info is an AppointmentViewInfo, so the cast
                    // exposes the scheduler appointment under the cursor. It is kept in
                    // _aptSelected for the click handlers.
                    var appointmentViewInfo = (AppointmentViewInfo)hit.ViewInfo;
                    _aptSelected = appointmentViewInfo.Appointment;
                    // Read now because the arrival check item built later shows this value as its
                    // checked state.
                    var AptHasArrived = Conversions.ToBoolean(_aptSelected.CustomFields["ClientHasArrived"]);
                    // GetAppointment maps the scheduler appointment to the data-layer appointment.
                    // Its GUID and the Client custom field supply the client used for the
                    // permission check and the client commands.
                    _appointment = GetAppointment(_aptSelected);
                    AppointmentGUID = _appointment.AppointmentGUID;
                    _client = (Client)_aptSelected.CustomFields["Client"];
                    ClientFirstLastName = _aptSelected.Subject;
                    // When a GUID was obtained, the appointment is fetched again from the
                    // Appointments collection by that GUID, which replaces the object that
                    // GetAppointment returned.
                    if (_appointmentGUID != System.Guid.Empty)
                    {
                        _appointment = Appointments.Lookup(_appointmentGUID);
                    }
                    // Every clicked appointment leaves with a reminder record. If none exists, one
                    // is created in the appointment's session and saved through that session
                    // straight away, so simply opening the menu can store a new reminder.
                    if (Information.IsNothing(_appointment.AppointmentReminder) || _appointment.AppointmentReminder.Count == 0) // new reminder appointment
                    {
                        _AppointmentReminder = new AppointmentReminder(_appointment.Session);
                        _AppointmentReminder.Appointment = GetAppointment(_aptSelected);
                        _appointment.Session.Save(_AppointmentReminder);
                    }
                    else // old reminder appointments
                    {
                        // Only the first reminder in the collection is used, and any others are
                        // ignored by this menu.
                        _AppointmentReminder = _appointment.AppointmentReminder[0];
                    }

                }
                else if ((hit.HitTest == SchedulerHitTest.ResourceHeader & schAppointments.ActiveViewType == SchedulerViewType.Day) 
                    | hit.HitTest == SchedulerHitTest.DayHeader) 
                {
                    // This second hit test passes true and its result is not used. The selected
                    // resource and interval read next come from the scheduler itself.
                    schAppointments.ActiveView.ViewInfo.CalcHitInfo(mousePostion, true);
                    _apptDayPrintPractitionerid = Conversions.ToInteger(schAppointments.ActiveView.SelectedResource.Id);
                    _apptDayPrintSelectedDate = schAppointments.SelectedInterval.Start;
                    _apptDayPractitionerName = schAppointments.ActiveView.SelectedResource.Caption;
                    mnuItmUploadWebCal = null;
                    mnuItmUploadWebCal = new DevExpress.Utils.Menu.DXMenuItem();
                    {
                        var withBlock = mnuItmUploadWebCal;
                        withBlock.Caption = "Upload to Google";
                        withBlock.Image = MyResources.google;
                        // Google upload is enabled only when the practitioner has Google sync
                        // turned on and the main form, found by name among the open forms, reports
                        // no sync already in progress.
                        withBlock.Enabled = GCalEnabled(_apptDayPrintPractitionerid) && ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).GetGoogleSyncInProgress() == false;
                    }
                    e.Menu.Items.Add(mnuItmUploadWebCal);
                    mnuItmDailyApptList = null;
                    mnuItmDailyApptList = new DevExpress.Utils.Menu.DXMenuItem();
                    {
                        var withBlock = mnuItmDailyApptList;
                        withBlock.BeginGroup = true;
                        withBlock.Caption = "Daily Appointment List";
                        withBlock.Image = MyResources.location_config_16;
                    }
                    e.Menu.Items.Add(mnuItmDailyApptList);

                    mnuItmEmailDailyApptList = null;
                    mnuItmEmailDailyApptList = new DevExpress.Utils.Menu.DXMenuItem();
                    {
                        var withBlock = mnuItmEmailDailyApptList;
                        withBlock.BeginGroup = true;
                        withBlock.Caption = "Email Appointment List to Practitioner";
                        withBlock.Image = MyResources.mail_next_16;
                    }
                    e.Menu.Items.Add(mnuItmEmailDailyApptList);

                    mnuItmFreeTime = null;
                    mnuItmFreeTime = new DevExpress.Utils.Menu.DXMenuItem();
                    {
                        var withBlock = mnuItmFreeTime;
                        withBlock.Caption = "Find Free Time...";
                        withBlock.Image = MyResources.calendar_search_16;
                    }
                    // Inserted at index 0 so that Find Free Time is the first entry, ahead of the
                    // built-in items.
                    e.Menu.Items.Insert(0, mnuItmFreeTime);

                    // The recurring creation commands are removed in every branch, so recurring
                    // appointments or events cannot be started from this menu.
                    e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringAppointment);
                    e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringEvent);
                    return;
                }
                else if (hit.HitTest == SchedulerHitTest.ResourceHeader)
                {
                    _apptDayPrintPractitionerid = Conversions.ToInteger(schAppointments.ActiveView.SelectedResource.Id);
                    _apptDayPrintSelectedDate = schAppointments.SelectedInterval.Start;
                    mnuItmFreeTime = null;
                    mnuItmFreeTime = new DevExpress.Utils.Menu.DXMenuItem();
                    {
                        var withBlock = mnuItmFreeTime;
                        withBlock.Caption = "Find Free Time...";
                        withBlock.Image = MyResources.calendar_search_16;
                    }
                    e.Menu.Items.Insert(0, mnuItmFreeTime);

                    e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringAppointment);
                    e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringEvent);
                    return;
                }
                else
                {
                    // Empty cells and any other area keep the built-in menu, minus the recurring
                    // creation items.
                    e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringAppointment);
                    e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewRecurringEvent);
                    return;
                }

                // Reached only from the appointment branch, since every other branch has returned.
                if (_appointment != null)
                {
                    if (_appointment.AppointmentTypeID == 1) // client appointment
                    {
                        // A user without permission to see every client must have access to this
                        // particular client. Otherwise the whole menu is emptied and nothing is
                        // shown. The single & means CanAccessClient is called even when
                        // ViewAllClients is true.
                        if (ViewAllClients == false & PermissionsManager.CanAccessClient(_client.ClientGUID) == false)
                        {
                            e.Menu.Items.Clear();
                            return;
                        }

                        // Each item field gets a new DXMenuItem on every build, so the field
                        // points at the item in the menu now being shown.
                        mnuItmShowAllClientAppointments = null;
                        mnuItmShowAllClientAppointments = new DXMenuItem();
                        {
                            var withBlock = mnuItmShowAllClientAppointments;
                            withBlock.BeginGroup = true;
                            withBlock.Caption = "Show all Appointments...";
                            withBlock.Image = MyResources.calendar_month_16;
                        }
                        e.Menu.Items.Add(mnuItmShowAllClientAppointments);

                        mnuItmGotoClientDetails = null;
                        mnuItmGotoClientDetails = new DXMenuItem();
                        {
                            var withBlock = mnuItmGotoClientDetails;
                            withBlock.BeginGroup = true;
                            withBlock.Caption = "Client Details...";
                            withBlock.Image = MyResources.user_16;
                        }
                        e.Menu.Items.Add(mnuItmGotoClientDetails);

                        mnuItmSendClientSMS = null;
                        mnuItmSendClientSMS = new DXMenuItem();
                        {
                            var withBlock = mnuItmSendClientSMS;
                            withBlock.Caption = "Send SMS...";
                            withBlock.Image = MyResources.telephone_16;
                        }
                        e.Menu.Items.Add(mnuItmSendClientSMS);

                        mnuItmSendConfirmationSMS = null;
                        mnuItmSendConfirmationSMS = new DXMenuItem();
                        {
                            var withBlock = mnuItmSendConfirmationSMS;
                            withBlock.Caption = "Send Confirmation SMS...";
                            withBlock.Image = MyResources.telephone_info_16;
                            // The confirmation item carries a SuperToolTip, built from setup args
                            // that hold a title and body text.
                            var sst = new SuperToolTipSetupArgs();
                            sst.Contents.Text = "Send the Client an SMS Confirmation message about the selected appointment.";
                            sst.Title.Text = "SMS Confirmation";
                            var sstt = new SuperToolTip();
                            sstt.Setup(sst);
                            withBlock.SuperTip = sstt;
                        }
                        e.Menu.Items.Add(mnuItmSendConfirmationSMS);

                        // Reminder items appear only for the channels enabled on the reminder
                        // record. Each one is either an actionable item or, once that reminder is
                        // marked sent, a disabled item with a different caption and icon, so a
                        // sent reminder cannot be sent again from here.
                        if (!(_AppointmentReminder is null))
                        {
                            if (_AppointmentReminder.AppointmentSMSReminder)
                            {
                                mnuItmSendClientSMSReminder = null;
                                mnuItmSendClientSMSReminder = new DXMenuItem();
                                if (!_AppointmentReminder.AppointmentSMSReminderSent)
                                {
                                    mnuItmSendClientSMSReminder.Caption = "Send SMS Reminder...";
                                    mnuItmSendClientSMSReminder.Image = ImageCollection1.Images[0];
                                }
                                else
                                {
                                    mnuItmSendClientSMSReminder.Caption = "SMS Reminder Sent";
                                    mnuItmSendClientSMSReminder.Image = ImageCollection1.Images[1];
                                    mnuItmSendClientSMSReminder.Enabled = false;
                                }
                                e.Menu.Items.Add(mnuItmSendClientSMSReminder);
                            }
                            if (_AppointmentReminder.AppointmentEmailReminder)
                            {
                                mnuItmSendClientEmailReminder = null;
                                mnuItmSendClientEmailReminder = new DXMenuItem();
                                if (!_AppointmentReminder.AppointmentEmailReminderSent)
                                {
                                    mnuItmSendClientEmailReminder.Caption = "Send Email Reminder...";
                                    mnuItmSendClientEmailReminder.Image = ImageCollection1.Images[2];
                                }
                                else
                                {
                                    mnuItmSendClientEmailReminder.Caption = "Email Reminder Sent";
                                    mnuItmSendClientEmailReminder.Image = ImageCollection1.Images[3];
                                    mnuItmSendClientEmailReminder.Enabled = false;
                                }
                                e.Menu.Items.Add(mnuItmSendClientEmailReminder);
                            }
                            if (_AppointmentReminder.AppointmentPhoneReminder)
                            {
                                mnuItmSendClientPhoneReminder = null;
                                // The phone reminder is a check item, unlike the SMS and email
                                // reminders.
                                mnuItmSendClientPhoneReminder = new DXMenuCheckItem();
                                if (!_AppointmentReminder.AppointmentPhoneReminderSent)
                                {
                                    mnuItmSendClientPhoneReminder.Caption = "Phone call reminder...";
                                    mnuItmSendClientPhoneReminder.Image = ImageCollection1.Images[7];
                                }
                                else
                                {
                                    mnuItmSendClientPhoneReminder.Caption = "Phone reminder completed";
                                    mnuItmSendClientPhoneReminder.Image = ImageCollection1.Images[8];
                                    mnuItmSendClientPhoneReminder.Enabled = false;
                                }
                                e.Menu.Items.Add(mnuItmSendClientPhoneReminder);
                            }
                        }

                        // The letter item appears only when the appointment asks for a
                        // confirmation letter. Once the letter is printed, the item becomes a
                        // disabled entry whose caption includes the stored print date converted to
                        // a string.
                        if (Conversions.ToBoolean(_aptSelected.CustomFields["AppointmentConfirmationLetter"]))
                        {
                            mnuItmPrintAppointmentLetter = null;
                            mnuItmPrintAppointmentLetter = new DXMenuItem();
                            if (!Conversions.ToBoolean(_aptSelected.CustomFields["AppointmentConfirmationLetterSent"]))
                            {
                                mnuItmPrintAppointmentLetter.Caption = "Print confirmation letter...";
                                mnuItmPrintAppointmentLetter.Image = ImageCollection1.Images[4];
                            }
                            else
                            {
                                mnuItmPrintAppointmentLetter.Caption = "Confirmation letter printed on " + Conversions.ToString(_aptSelected.CustomFields["AppointmentConfirmationLetterDate"]);
                                mnuItmPrintAppointmentLetter.Image = ImageCollection1.Images[5];
                                mnuItmPrintAppointmentLetter.Enabled = false;
                            }
                            e.Menu.Items.Add(mnuItmPrintAppointmentLetter);
                        }
                        mnuItmCreateInvoice = null;
                        // The invoice check item reflects IsAppointmentInvoiced. Its Tag, Goto or
                        // Create, records which of the two actions the caption offers.
                        mnuItmCreateInvoice = new DXMenuCheckItem();
                        {
                            var withBlock = mnuItmCreateInvoice;
                            withBlock.BeginGroup = true;
                            withBlock.Checked = IsAppointmentInvoiced(_appointment);
                            if (withBlock.Checked)
                            {
                                withBlock.Caption = "Go to Invoice...";
                                withBlock.Tag = "Goto";
                            }
                            else
                            {
                                withBlock.Caption = "Create Invoice...";
                                withBlock.Tag = "Create";
                            }
                        }
                        e.Menu.Items.Add(mnuItmCreateInvoice);

                        int intClientTasks;
                        mnuItmClientTasks = null;
                        mnuItmClientTasks = new DXMenuItem();
                        // The number of incomplete tasks for the client decides which icon the
                        // Tasks item shows.
                        intClientTasks = presenter.GetIncompleteTasks(_client);
                        {
                            var withBlock = mnuItmClientTasks;
                            withBlock.Caption = "Tasks...";
                            // With zero tasks the item shows a plain cabinet icon. From 1 to 9 it
                            // uses the red numeric image at index count-1, so 3 tasks gives
                            // Images[2]. Counts of 10 or more all share Images[9].
                            switch (intClientTasks)
                            {
                                case 0:
                                    {
                                        withBlock.Image = MyResources.cabinet_16;
                                        break;
                                    }

                                default:
                                    {
                                        if (intClientTasks < 10)
                                        {
                                            withBlock.Image = ImagesRedNumeric.Images[intClientTasks - 1];
                                        }
                                        else
                                        {
                                            withBlock.Image = ImagesRedNumeric.Images[9];
                                        }

                                        break;
                                    }
                            }
                        }
                        e.Menu.Items.Add(mnuItmClientTasks);
                        // The item is new on every build, so ShowClientTaskForm is attached once
                        // to each item.
                        mnuItmClientTasks.Click += ShowClientTaskForm;

                        mnuItmClientHasArrived = null;
                        mnuItmClientHasArrived = new DXMenuCheckItem();
                        {
                            var withBlock = mnuItmClientHasArrived;
                            withBlock.BeginGroup = true;
                            withBlock.Caption = "Client has arrived";
                            // The checked state comes from the ClientHasArrived value read at the
                            // start, so the item shows whether arrival was already recorded.
                            withBlock.Checked = AptHasArrived;
                        }
                        e.Menu.Items.Add(mnuItmClientHasArrived);

                        mnuItmCopyAppointment = null;
                        mnuItmCopyAppointment = new DXMenuItem();
                        {
                            var withBlock = mnuItmCopyAppointment;
                            withBlock.BeginGroup = true;
                            withBlock.Caption = "Copy Appointment";
                            withBlock.Image = MyResources.copy_16;
                        }
                        e.Menu.Items.Add(mnuItmCopyAppointment);
                        mnuItmCopyAppointment.Click += CopyAppointment;
                    }
                }

                // Renames the two submenus looked up by the ids in OutstandingBalanceIndex and
                // RedFlagIndex. Any exception here is swallowed so that the remaining steps still
                // run.
                try
                {
                    ((DXMenuItem)e.Menu.GetPopupMenuById((SchedulerMenuItemId)OutstandingBalanceIndex)).Caption = "Location";
                    ((DXMenuItem)e.Menu.GetPopupMenuById((SchedulerMenuItemId)RedFlagIndex)).Caption = "Set Status as...";
                }
                catch (Exception ex)
                {
                }

                // Appointments of type 3 also get the copy command. Contains checks the current
                // menu, so the item is added only if the type-1 block has not added it already.
                if (_appointment != null)
                {
                    if (_appointment.AppointmentTypeID == 3)
                    {
                        if (e.Menu.Items.Contains(mnuItmCopyAppointment) == false)
                        {
                            mnuItmCopyAppointment = null;
                            mnuItmCopyAppointment = new DXMenuItem();
                            {
                                var withBlock = mnuItmCopyAppointment;
                                withBlock.BeginGroup = true;
                                withBlock.Caption = "Copy Appointment";
                                withBlock.Image = MyResources.copy_16;
                            }
                            e.Menu.Items.Add(mnuItmCopyAppointment);
                            mnuItmCopyAppointment.Click += CopyAppointment;
                        }
                    }
                }

                // The submenu looked up by OutstandingBalanceIndex is hidden when it holds just
                // one item.
                if (((DXSubMenuItem)e.Menu.GetPopupMenuById((SchedulerMenuItemId)OutstandingBalanceIndex)).Items.Count == 1)
                {
                    ((DXSubMenuItem)e.Menu.GetPopupMenuById((SchedulerMenuItemId)OutstandingBalanceIndex)).Visible = false;
                }

                // The built-in Open command is replaced by a plain item that is moved to index 0,
                // making it the first entry.
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.OpenAppointment);
                mnuItmOpenAppointment = null;
                mnuItmOpenAppointment = new DXMenuItem();
                {
                    var withBlock = mnuItmOpenAppointment;
                    withBlock.BeginGroup = false;
                    withBlock.Caption = "Open";
                }
                e.Menu.Items.Add(mnuItmOpenAppointment);
                e.Menu.MoveMenuItem(mnuItmOpenAppointment, 0);

                // The built-in series commands are removed. Custom replacements are added below
                // only when they apply.
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.EditSeries);
                e.Menu.RemoveMenuItem(SchedulerMenuItemId.RestoreOccurrence);

                // Edit Series is added at index 1, after Open, when the appointment has a
                // recurrence pattern whose type is not Normal.
                if (_aptSelected.RecurrencePattern != null)
                {
                    if (_aptSelected.RecurrencePattern.Type != AppointmentType.Normal)
                    {
                        mnuItmEditSeries = null;
                        mnuItmEditSeries = new DXMenuItem();
                        {
                            var withBlock = mnuItmEditSeries;
                            withBlock.Caption = "Edit Series";
                        }
                        e.Menu.Items.Add(mnuItmEditSeries);
                        e.Menu.MoveMenuItem(mnuItmEditSeries, 1);
                    }
                }

                // Restore Default State is added at index 2 only when the appointment has a
                // recurrence pattern and is an exception occurrence.
                if (_aptSelected.RecurrencePattern != null)
                {
                    if (_aptSelected.IsException)
                    {
                        mnuItmRestoreOccurence = null;
                        mnuItmRestoreOccurence = new DXMenuItem();
                        {
                            var withBlock = mnuItmRestoreOccurence;
                            withBlock.Caption = "Restore Default State";
                            withBlock.BeginGroup = true;
                        }
                        e.Menu.Items.Add(mnuItmRestoreOccurence);
                        e.Menu.MoveMenuItem(mnuItmRestoreOccurence, 2);
                    }
                }

                // When the client's string form equals this fixed GUID text, the status and
                // location submenus are hidden.
                if (_client.ToString().Equals("99999999-9999-9999-9999-999999999999"))
                {
                    ((DXMenuItem)e.Menu.GetPopupMenuById((SchedulerMenuItemId)RedFlagIndex)).Visible = false;
                    ((DXMenuItem)e.Menu.GetPopupMenuById((SchedulerMenuItemId)OutstandingBalanceIndex)).Visible = false;
                }
            }
            catch (Exception ex)
            {
            }
        }

        /// <summary>
        /// Opens the task dialog for the date of the Appointment property and the GUID of the
        /// Client property. The task list is reloaded only when the dialog returns OK, and the
        /// using block disposes the dialog.
        /// </summary>
        private void ShowClientTaskForm(object sender, EventArgs e)
        {
            using (var dlg = new TasksForm(Appointment.AppointmentDate, Client.ClientGUID))
            {
                if (dlg.ShowDialog() == DialogResult.OK)
                {
                    LoadTasks();
                }
            }
        }

        /// <summary>
        /// Looks up the practitioner in _userList by id and returns its Google sync flag, so the id
        /// has to be found there for the flag to be read.
        /// </summary>
        private bool GCalEnabled(int apptDayPrintPractitionerid1)
        {

            return _userList.Lookup(apptDayPrintPractitionerid1).GoogleSyncEnabled;
        }

        /// <summary>
        /// Copies the selected appointment at a fixed day interval. The dialog supplies the
        /// interval in days (Duration) and the number of copies (Occurences), and nothing happens
        /// unless it returns OK and both are positive. Copy n starts Duration × n days after the
        /// original, so Duration 7 with 3 occurrences gives copies 7, 14 and 21 days later.
        /// </summary>
        private void CopyAppointment(object sender, System.EventArgs e)
        {
            using (var f0 = new AppointmentCopy(_aptSelected.Start,Appointment.AppointmentReferralGUID))
            {
                if (f0.ShowDialog() == DialogResult.OK && f0.Duration > 0L && f0.Occurences > 0)
                {
                    var duration = f0.Duration;
                    var i = f0.Occurences;

                    // Makes one pass per copy, each shown in a wait dialog with progress such as 2
                    // of 3.
                    for (int cnt = 1, loopTo = i; cnt <= loopTo; cnt++)
                    {
                        My.MyProject.Forms.MainForm.ShowNewWaitDialog(String.Format("Copying Appointment/s... {0} of {1}", cnt, f0.Occurences));

                        // For each copy, the storage changes are bracketed by BeginUpdate and
                        // EndUpdate, which batches the scheduler's change notifications.
                        schAppointments.Storage.BeginUpdate();

                        // newApt and copiedApt refer to the same copied appointment.
                        var newApt = _aptSelected.Copy();
                        var copiedApt = newApt;{
                            // Clears the form's AppointmentGUID property on each pass, not a field
                            // of the copy.
                            AppointmentGUID = Guid.Empty;
                            copiedApt.Start = _aptSelected.Start.AddDays(duration * cnt);
                            // Resets the per-appointment state on the copy. Letter sent, arrival,
                            // cancellation, invoiced, Outlook id and status go back to defaults,
                            // and creation time and creator are set to now and to UserID, so the
                            // copy does not carry the original's history.
                            copiedApt.CustomFields["AppointmentConfirmationLetterSent"] = false;
                            copiedApt.CustomFields["AppointmentCreated"] = DateAndTime.Now;
                            copiedApt.CustomFields["AppointmentCreatedBy"] = UserID;
                            copiedApt.CustomFields["ClientHasArrived"] = false;
                            copiedApt.CustomFields["AppointmentCancelled"] = false;
                            copiedApt.CustomFields["CancellationReasonGUID"] = null;
                            copiedApt.CustomFields["OutlookEntryID"] = null;
                            copiedApt.CustomFields["AppointmentInvoiced"] = false;
                            copiedApt.StatusKey = My.MyApplication.MPS.StatusIDDefault;
                        }

                        schAppointments.Storage.Appointments.Add(newApt);
                        schAppointments.Storage.EndUpdate();
                        // After the copy is in storage, GetAppointment maps it to a data
                        // appointment. That appointment's GUID gets a consultation, and a reminder
                        // is added using the SMS, email and phone flags of the AppointmentReminder
                        // property.
                        var copyApt = GetAppointment(newApt);
                        presenter.AddConsultation(copyApt.AppointmentGUID);
                        presenter.AddAppointmentReminder(copyApt, AppointmentReminder.AppointmentSMSReminder, AppointmentReminder.AppointmentEmailReminder, AppointmentReminder.AppointmentPhoneReminder);

                        My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    }
                }
            }

            // Client is cleared once the copy run ends, whether or not anything was copied.
            Client = null;
        }

        /// <summary>
        /// Writes the arrival check state into the selected appointment's ClientHasArrived field.
        /// This happens only when an appointment is selected, _appointmentGUID is not empty and
        /// custom fields exist. Only a checked state sends a popup; unchecking just stores false.
        /// </summary>
        private void ClientHasArrived_Click(object sender, System.EventArgs e)
        {
            if (_aptSelected != null)
            {
                if (_appointmentGUID != System.Guid.Empty)
                {
                    if (_aptSelected.CustomFields != null)
                    {
                        _aptSelected.CustomFields["ClientHasArrived"] = mnuItmClientHasArrived.Checked;
                        if (mnuItmClientHasArrived.Checked == true)
                        {
                            // The resource id is converted to an integer and passed as both
                            // arguments to SendPopup. The message is the subject, then a blank
                            // line, then Has arrived.
                            int rID = Conversions.ToInteger(_aptSelected.ResourceId);
                            int aRow = Conversions.ToInteger(_aptSelected.ResourceId);
                            string mssg = _aptSelected.Subject + "\r\n" + "\r\n" + "Has arrived";
                            My.MyProject.Forms.MainForm.SendPopup(rID, aRow, mssg);
                            // Client is cleared only on the checked path.
                            Client = null;
                        }

                    }
                }
            }
        }
        /// <summary>
        /// Shows the wait cursor while GotoClient runs. The finally block restores the previous
        /// cursor even if GotoClient throws, and Client is cleared afterwards.
        /// </summary>
        private void GotoClientDetails_Click(object sender, System.EventArgs e)
        {
            var c = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                GotoClient();
            }
            finally
            {
                Cursor.Current = c;
            }

            Client = null;
        }

        /// <summary>
        /// Uses the same wait-cursor pattern around SHowAllClientAppointments, with the previous
        /// cursor restored in finally, then clears Client.
        /// </summary>
        private void ShowAllClientAppointments_Click(object sender, System.EventArgs e)
        {
            var c = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                SHowAllClientAppointments();
            }
            finally
            {
                Cursor.Current = c;
            }

            Client = null;
        }

        #endregion
    }
}
