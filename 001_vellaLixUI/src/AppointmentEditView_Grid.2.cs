/*
 * Handles the OK button and the data binding of the appointment edit form. The OK handler first
 * runs the conflict check and the past-date check. It then validates the selection for the chosen
 * appointment type (1, 2 or 3), copies the editor values into the presenter, updates web-booked
 * appointments, applies the changes and, for type 1, commits the reminder settings. DisableClose
 * is the shared flag: each check sets it to true to stop the flow and each later stage reads it
 * again, so the checks must run in the order shown. UpdateForm works the other way, loading
 * presenter values into the editors while updates are suspended, so the EditValueChanged handlers
 * do not write those loaded values back to the presenter. GetClients, GetClientReferrals and
 * GetUsers fill the lookup editors from presenter data and application-wide lists.
 */
#region

using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Xpo;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.UI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix;
using vellaLix.Data;
using vellaLix.MPPresenter;

#endregion

namespace vellaLix.UI
{
    public partial class AppointmentEditView_Grid : DevExpress.XtraEditors.XtraForm, IAppointmentEdit
    {

        #region Events

        /// <summary>
        /// The form closes only at the very end, after every value has been written to the
        /// presenter and saved. Any stage that sets DisableClose and returns leaves the form open
        /// with the user's entries still in place.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e)
        {
            Cursor.Current = Cursors.WaitCursor;




            // 1. check if there is any appointment conflict
            CheckAppointmentConflicts();



            // save changes when no appointment conflicts 
            if (!DisableClose)
            {

                // 2) check if this newly created appointment is valid given the note
                // in your nextAppointment or Post-Dated appointments effect,
                CheckAllowPostDatedAppointments();




                // 3) everything OK, close the form
                if (!DisableClose)
                {
                    // This point is reached only when both checks above left DisableClose false. A
                    // time the presenter rejects blocks the save unless the cancelled box is
                    // ticked, so a cancelled appointment can still be stored with that time.
                    if (!presenter.IsAppointmentTimeValid())
                        if (!chkAppointmentCancelled.Checked)
                        {
                            DisableClose = true;
                            return;
                        }


                    // The parent form's TimeChecked flag is set before the type checks below, so
                    // it stays set even when one of those checks returns without saving.
                    _parentForm.TimeChecked = true;
                    Cursor.Current = Cursors.WaitCursor;

                    // Clears the flag again so that only the checks that follow decide whether the
                    // form may close.
                    DisableClose = false;

                    // check appointment type
                    switch (Conversions.ToInteger(rgrpApptType.EditValue))
                    {
                        // Type 1 needs a client chosen in cboClients, and that client's GUID
                        // becomes ClientGUID.
                        case 1: // Client
                            {
                                // check for empty client
                                if (cboClients.EditValue == null)
                                {
                                    Cursor.Current = Cursors.Default;
                                    XtraMessageBox.Show("You must select a Client before setting the Appointment",
                                        "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                                    DisableClose = true;
                                    return;
                                }

                                // The null branch is never taken here, because the null case
                                // returned above. The value is unboxed straight to Guid, which
                                // works because GetClients sets the lookup's ValueMember to
                                // ClientGUID.
                                ClientGUID = (Guid)(cboClients.EditValue != null ? cboClients.EditValue : default(Guid));
                                break;
                            }

                        // Type 2 takes its value from cboMeetings, whose rows are also keyed by
                        // ClientGUID, so the chosen meeting fills the same client slot of the
                        // appointment.
                        case // Offsite Meeting
                            2:
                            {
                                // check for empty client
                                if (cboMeetings.EditValue == null)
                                {
                                    Cursor.Current = Cursors.Default;
                                    // The cast relies on GetClients having bound an XPView of
                                    // meetings as the data source. An empty view gets a message
                                    // saying where meeting types are added; otherwise the user is
                                    // only asked to pick one.
                                    if (((XPView)cboMeetings.Properties.DataSource).Count == 0) // data source is XPView
                                        XtraMessageBox.Show("No Meeting Types exist in the list.  Please go to System > Data Maintenance and add a Meeting Type.", "No Meeting Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                                    else
                                        XtraMessageBox.Show("You must select a Meeting Type before setting the Appointment",
                                       "No Meeting Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);

                                    DisableClose = true;
                                    return;
                                }

                                ClientGUID = (Guid)(cboMeetings.EditValue != null ? cboMeetings.EditValue : default(Guid));
                                break;
                            }

                        // Type 3 needs no lookup selection but does need note text; a null value
                        // and an empty Text both count as missing.
                        case // Casual
                            3:
                            {
                                // check for notes
                                if (meNotesCasual.EditValue == null || meNotesCasual.Text.Equals(string.Empty))
                                {
                                    Cursor.Current = Cursors.Default;
                                    XtraMessageBox.Show("You must enter a note before setting the Casual Appointment",
                                        "Notes must be entered", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                                    DisableClose = true;
                                    // Focus moves to the casual notes box so the user can type the
                                    // missing note straight away.
                                    meNotesCasual.Focus();
                                    return;
                                }

                                // set clientGUID
                                ClientGUID = new Guid("11111111-1111-1111-1111-111111111111");

                                // assign practice as client
                                presenter.GetClient();
                                // The fixed GUID assigned just above, together with
                                // presenter.GetClient, gives a casual appointment its client
                                // without any lookup selection.
                                break;
                            }
                    }




                    // 1) null or empty check
                    if (ClientGUID == Guid.Empty)
                    {
                        // An appointment type outside 1 to 3 matches no case above, so ClientGUID
                        // keeps whatever value it held before the switch. This check is then the
                        // only thing that stops the save when that value is empty.
                        Cursor.Current = Cursors.Default;

                        XtraMessageBox.Show("Must select a Client before setting the Appointment", "No Client Selected",
                            MessageBoxButtons.OK, MessageBoxIcon.Asterisk);

                        DisableClose = true;

                        return;
                    }




                    // CLIENT
                    switch (Conversions.ToInteger(rgrpApptType.EditValue))
                    {
                        // IF the SUBJECT is needed, add it here
                        case 1:         // Client
                            {
                                // The subject is the display text of the chosen lookup row, so it
                                // is the name shown to the user. Type 3 gets no subject here.
                                presenter.Subject = cboClients.Text;
                                break;
                            }

                        case 2:         // Offsite meeting
                            {
                                presenter.Subject = cboMeetings.Text;
                                break;
                            }
                    }



                    // STATUS (eg. Norm or tenative)
                    presenter.SetStatus(edStatus.AppointmentStatus);






                    // LABEL
                    presenter.SetLabel(edLabel.AppointmentLabel);


                    // Consultation type - change type ID before db save
                    if (Conversions.ToInteger(rgrpApptType.EditValue) == 1 &&  // ARE WE Client ?????????????
                        !Information.IsNothing(presenter.ItemGUID) &&
                        !Information.IsNothing(grdConsultationType.EditValue) &&
                        !grdConsultationType.EditValue.Equals(Guid.Empty) &&
                        !grdConsultationType.EditValue.Equals(string.Empty))
                    {
                        // A consultation type is kept only for type 1, and only when the presenter
                        // item is set and the grid value is neither null, Guid.Empty nor an empty
                        // string.
                        presenter.SetDefaultConsultationType(presenter.ItemGUID.ItemGUID);
                    }
                    else
                    {
                        // In every other case the item is cleared, so types 2 and 3 are saved
                        // without a consultation type.
                        presenter.ItemGUID = null;
                    }



                    // CREATED  / need for all apt types
                    presenter.AppointmentCreatedBy = (int)cboAppointmentCreatedBy.EditValue;
                    // .Date cuts these values to midnight, so only the day of creation and the day
                    // the letter was sent are stored.
                    presenter.AppointmentCreated = dteAppointmentCreated.DateTime.Date;
                    presenter.AppointmentConfirmationLetter = chkSendConfirmationLetter.Checked;
                    presenter.AppointmentConfirmationLetterDate = dteConfirmationLetterSentDate.DateTime.Date;
                    presenter.AppointmentConfirmationLetterSent = chkConfirmationLetterSent.Checked;


                    // NOTES
                    presenter.AppointmentNotes = txtAppointmentNotes.Text;


                    // CLIENT ARRIVED
                    //---------------
                    presenter.ClientHasArrived = chkClientHasArrived.Checked;
                    presenter.AppointmentCancelled = chkAppointmentCancelled.Checked;
                    // When no reason is chosen the reason falls back to Guid.Empty, so an
                    // appointment that is not cancelled carries an empty reason.
                    presenter.CancellationReasonGUID = (Guid)(cboCancellationReason.EditValue != null ? cboCancellationReason.EditValue : default(Guid));



                    // RESOURCE
                    //---------------
                    presenter.ResourceId = (int)cboPractitioner.EditValue;




                    // TIMES
                    //---------------
                    presenter.Start = dtStart.DateTime + timeStart.Time.TimeOfDay;
                    // Like Start above, End adds the time editor's time of day to the date
                    // editor's day. For example, a day at midnight plus a time of 09:30 gives that
                    // same day at 09:30.
                    presenter.End = dtEnd.DateTime + timeEnd.Time.TimeOfDay;
                    presenter.AllDay = checkAllDay.Checked;




                    // type of appointment
                    presenter.AppointmentTypeID = Conversions.ToInteger(rgrpApptType.EditValue);

                    // Referral
                    presenter.AppointmentReferralGUID = (Referral)ddReferral.EditValue;




                    // For casual appointments the casual note overwrites the general notes written
                    // above, and the type is set to 3 again. The saved notes therefore come from
                    // meNotesCasual, not from txtAppointmentNotes.
                    switch (Conversions.ToInteger(rgrpApptType.EditValue))
                    {
                        case 3: // CASUAL Appointment
                            {
                                presenter.AppointmentNotes = meNotesCasual.Text;
                                presenter.AppointmentTypeID = 3;
                                break;
                            }
                    }



                    // VERIFY referral count not greater than no of visits in referral
                    // Only when referral changed or new appointment created
                    if (schedular.Storage.Appointments.IsNewAppointment(apt) || (presenter.AppointmentReferralGUID != null && _referralGuid != presenter.AppointmentReferralGUID.ReferralGUID))
                    {
                        // The visit limit applies to new appointments, or when the chosen referral
                        // differs from _referralGuid, and only when the referral has a positive
                        // visit count. For example, 6 visits with 6 used gives 0 and blocks the
                        // save, while 6 with 5 used passes.
                        if (_noOfReferralVisits > 0)
                        {
                            if (_noOfReferralVisits - _qtyOfReferralVisitsUsed <= 0)
                            {
                                Cursor.Current = Cursors.Default;

                                // The {0} placeholder is the CRLF pair, so the quantity and the
                                // visits used each appear on their own line.
                                XtraMessageBox.Show(string.Format("The selected Referral has expired.{0}Referral Qty: {1}{0}Referral visits used: {2}", "\r\n", _noOfReferralVisits, _qtyOfReferralVisitsUsed), "Referral visits completed", MessageBoxButtons.OK,
                                    MessageBoxIcon.Stop);
                                // This is the last check that can block the save; from here on the
                                // form always reaches Close.
                                DisableClose = true;
                                return;
                            }
                        }
                    }




                    // REMINDER
                    // this flag removes ALL reminders - IMPORTANT
                    // NB: WE handle reminders below.
                    //
                    // When an appointment is changed from a repeating series (eg. daily)
                    // to single, a reminder may be deleted that is set. 
                    //
                    // The only way to delete a reminder is use the API in this way.
                    if (!apt.IsRecurring)
                    {
                        // For a single appointment every reminder is cleared first. After that,
                        // the presenter's HasReminder and ReminderTimeBeforeStart values set next
                        // are all that describe the reminder the user wants.
                        apt.Reminders.Clear();

                        if (chkReminder.Checked)
                        {
                            presenter.HasReminder = true;
                            // When no lead time is chosen the default TimeSpan is used, which is a
                            // zero lead time.
                            presenter.ReminderTimeBeforeStart = (TimeSpan)(ddReminder.EditValue != null ? ddReminder.EditValue : default(TimeSpan));
                        }
                        else
                        {
                            presenter.HasReminder = false;
                            // An unchecked box gives HasReminder false and a lead time of
                            // TimeSpan.MinValue.
                            presenter.ReminderTimeBeforeStart = TimeSpan.MinValue;
                        }
                    }
                    else
                    {
                        // NB: only when your occurring appointment (daily repeat)
                        // will this code work.
                        //
                        // User made a change that we needed to update
                        // repeating occurring series
                        //
                        if (apt.IsOccurrence)
                        {
                            // For a recurring appointment the reminder values are written only
                            // when it is an occurrence. Other recurring appointments, such as the
                            // pattern itself, leave the presenter's reminder values as they were
                            // loaded.
                            if (chkReminder.Checked)
                            {
                                presenter.HasReminder = true;
                                presenter.ReminderTimeBeforeStart = (TimeSpan)(ddReminder.EditValue != null ? ddReminder.EditValue : default(TimeSpan));
                            }
                            else
                            {
                                presenter.HasReminder = false;
                                presenter.ReminderTimeBeforeStart = TimeSpan.MinValue;
                            }
                        }
                    }




                    // update appointments that came from the WEB BOOK (IF it has changed)
                    if (_originalStatus == 1 | _originalStatus == 7)
                    {
                        // This runs only when the original status was 1 or 7. The new form status
                        // and the two codes sent to UpdateOnlineBooking are chosen as a set by the
                        // cancelled flag: not cancelled gives 2, 2 and 3; cancelled gives 0, 5 and
                        // 6.
                        int WebDBstatus, myApptStatus;
                        if (presenter.AppointmentCancelled == false)
                        {
                            SetAppointmentStatus(2);
                            WebDBstatus = 2;
                            myApptStatus = 3;
                        }
                        else
                        {
                            SetAppointmentStatus(0);
                            WebDBstatus = 5;
                            myApptStatus = 6;
                        }
                        // The parent form's AppointmentGUID identifies the booking to update. This
                        // call runs before the change check and ApplyChanges below.
                        presenter.UpdateOnlineBooking(_parentForm.AppointmentGUID, WebDBstatus, myApptStatus);
                    }

                    // only save when something has been changed
                    if (presenter.IsAppointmentChanged())
                        presenter.ApplyChanges();



                    // add reminder record for client appts and save UOW
                    if (Conversions.ToInteger(rgrpApptType.EditValue) == 1)
                    {
                        // add a reminder record for local apt - if it does not already exist
                        if (Information.IsNothing(presenter.AptReminder))
                            presenter.AddAptReminder(GetAppointment(apt));

                        //update reminder settings
                        presenter.SMSReminder = chkSendSMSReminder.Checked;
                        // The reminder channel flags are written only for client appointments, and
                        // only after any missing reminder record has been created from the
                        // scheduler appointment.
                        presenter.EmailReminder = chkSendEmailReminder.Checked;
                        presenter.SMSReminderSent = chkSMSRemindersSent.Checked;
                        presenter.EmailReminderSent = chkEmailReminderSent.Checked;

                        presenter.PhoneReminder = chkPhoneReminder.Checked;
                        presenter.PhoneReminderSent = chkPhoneReminderSent.Checked;

                        // Commits the parent unit of work so the reminder record and the channel
                        // flags are stored; types 2 and 3 do not reach this commit.
                        presenter.lparentUOW.CommitChanges();

                    }


                    // clean up
                    Close();
                    // The default cursor is restored only after Close, so the wait cursor covers
                    // the whole save.
                    Cursor.Current = Cursors.Default;
                }
            }
        }




        /// <summary>
        /// Sets DisableClose when the application setting forbids post-dated appointments and
        /// ApptInPast reports a past start, unless the appointment is cancelled. It never clears
        /// the flag, so it depends on CheckAppointmentConflicts having reset it first.
        /// </summary>
        private void CheckAllowPostDatedAppointments()
        {
            // The non-short-circuit & means ApptInPast is still called for a cancelled appointment
            // whenever the setting forbids post-dated appointments.
            if (!My.MyApplication.MPS.AllowPostDatedAppointments && ApptInPast() & !chkAppointmentCancelled.Checked)
            {
                Cursor.Current = Cursors.Default;
                XtraMessageBox.Show("The Appointment cannot be in the past. Please select a date and start time in the future",
                    "Invalid Appointment Start Time", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                DisableClose = true;
            }
        }




        /// <summary>
        /// Unlike the past-date check, this one also sets DisableClose back to false when it
        /// passes. It must therefore run first, to clear a flag left over from an earlier failed OK
        /// click.
        /// </summary>
        private void CheckAppointmentConflicts()
        {
            // AllowAppointmentConflicts is tested first, so IsConflictResolved is not called when
            // conflicts are allowed.
            if (!AllowAppointmentConflicts && !presenter.IsConflictResolved())
            {
                Cursor.Current = Cursors.Default;
                XtraMessageBox.Show("The Appointment conflicts with an existing Appointment. Please select an alternate date or start time.", "Appointment Conflict", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                DisableClose = true;
            }
            else
            {
                DisableClose = false;
            }
        }





        #endregion




        #region Methods


        /// <summary>
        /// Loads every editor from the presenter while layout and updates are suspended. The catch
        /// shows the exception's message, so a failing read leaves the fields after it unchanged,
        /// and finally always resumes updates.
        /// </summary>
        public void UpdateForm()
        {
            SuspendLayout();
            SuspendUpdate();

            try
            {
                // flags
                _allowApptConflicts = My.MyApplication.MPS.AllowConflictingAppointments;




                // label
                edLabel.Storage = schedular.Storage;

                // The storage is given to the label editor first, and the label is then looked up
                // by the presenter's key in that storage's label collection; the status editor
                // below follows the same order.
                edLabel.AppointmentLabel = schedular.Storage.Appointments.Labels.GetById(presenter.LabelKey);




                // Status
                edStatus.Storage = schedular.Storage;

                edStatus.AppointmentStatus = schedular.Storage.Appointments.Statuses.GetById(presenter.StatusKey);




                // Practitioner/Resource
                cboPractitioner.EditValue = presenter.ResourceId;




                // Fill fields
                dtStart.DateTime = presenter.Start.Date;
                dtEnd.DateTime = presenter.End.Date;
                // The time editors hold a DateTime, so only the time of day is placed on
                // DateTime.MinValue. For example, a start of 14:45 becomes the minimum date at
                // 14:45, and only its TimeOfDay is read back.
                timeStart.Time = DateTime.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks);
                timeEnd.Time = DateTime.MinValue.AddTicks(presenter.End.TimeOfDay.Ticks);
                checkAllDay.Checked = presenter.AllDay;




                // appointment type
                rgrpApptType.EditValue = presenter.AppointmentTypeID;

                // client
                if (Information.IsNothing(presenter.Client))
                {
                    // Without a client, ClientGUID becomes Guid.Empty, and that is the value the
                    // type 1 or type 2 lookup receives below.
                    ClientGUID = Guid.Empty;
                }
                else
                {
                    ClientGUID = presenter.Client.ClientGUID;
                }

                // client - selects the correct guid to display in cboClient
                switch (Conversions.ToInteger(rgrpApptType.EditValue))
                {
                    // The same ClientGUID goes to whichever lookup matches the type, since
                    // meetings are keyed by ClientGUID too. Type 3 shows its notes in the casual
                    // box instead.
                    case 1:
                        {
                            cboClients.EditValue = ClientGUID;
                            break;
                        }

                    case 2:
                        {
                            cboMeetings.EditValue = ClientGUID;
                            break;
                        }

                    case // Casual
                        3:
                        {
                            meNotesCasual.EditValue = presenter.AppointmentNotes;
                            break;
                        }
                }




                // consultation type
                if (!Information.IsNothing(presenter.ItemGUID))
                    grdConsultationType.EditValue = presenter.ItemGUID.ItemGUID;



                // client reminders - ensure no casual appointments load a set, then you save
                if (!Information.IsNothing(presenter.AptReminder) & presenter.AppointmentTypeID == 1)
                {
                    // Because the & does not short-circuit, AppointmentTypeID is read even when
                    // there is no reminder record. For any other case the channel boxes keep their
                    // current state.
                    chkSendSMSReminder.Checked = presenter.SMSReminder;
                    chkSendEmailReminder.Checked = presenter.EmailReminder;
                    chkSMSRemindersSent.Checked = presenter.SMSReminderSent;
                    chkEmailReminderSent.Checked = presenter.EmailReminderSent;

                    chkPhoneReminder.Checked = presenter.PhoneReminder;
                    chkPhoneReminderSent.Checked = presenter.PhoneReminderSent;

                }



                // confirmation letter
                chkSendConfirmationLetter.Checked = presenter.AppointmentConfirmationLetter;
                // The confirmation letter date is loaded as stored; btnOK_Click saves it back cut
                // to midnight.
                dteConfirmationLetterSentDate.DateTime = presenter.AppointmentConfirmationLetterDate;
                chkConfirmationLetterSent.Checked = presenter.AppointmentConfirmationLetterSent;


                // created 
                cboAppointmentCreatedBy.EditValue = presenter.AppointmentCreatedBy;
                dteAppointmentCreated.EditValue = presenter.AppointmentCreated;


                // appointment notes
                txtAppointmentNotes.EditValue = presenter.AppointmentNotes;



                // client arrived
                chkClientHasArrived.Checked = presenter.ClientHasArrived;
                chkAppointmentCancelled.Checked = presenter.AppointmentCancelled;
                // Loads the stored cancellation reason, which btnOK_Click later reads back with a
                // Guid.Empty fallback.
                cboCancellationReason.EditValue = presenter.CancellationReasonGUID;



                // referral
                ddReferral.EditValue = presenter.AppointmentReferralGUID;



                // reminders
                if (presenter.HasReminder)
                {
                    // The lead-time dropdown is enabled only when there is a reminder. Without one
                    // its value is left unchanged and only disabled.
                    chkReminder.Checked = true;
                    ddReminder.EditValue = presenter.ReminderTimeBeforeStart;
                    ddReminder.Enabled = true;
                }
                else
                {
                    chkReminder.Checked = false;
                    ddReminder.Enabled = false;
                }




                // emulate partial view refresh
                CheckPractitioner();
            }
            catch (Exception ex)
            {
                // Any failure while loading is shown only as its message, and the form stays open.
                XtraMessageBox.Show(ex.Message);
            }
            finally
            {
                ResumeUpdate();
            }
            // This runs after ResumeUpdate because it returns at once while updates are suspended;
            // called inside the try block it would do nothing.
            UpdateIntervalControls();
            ResumeLayout();
        }

        /// <summary>
        /// When openRecurrenceForm is set, the next activation clears it before opening the
        /// recurrence dialog. The dialog therefore opens once, not on every later activation.
        /// </summary>
        private void AppointmentEditView_Activated(object sender, EventArgs e)
        {
            if (openRecurrenceForm)
            {
                openRecurrenceForm = false;
                OnRecurrenceButton();
            }
        }

        /// <summary>
        /// Refreshes the date and time editors from the presenter, then enables them according to
        /// the all-day and pattern state. It suspends updates itself, so the EditValueChanged
        /// handlers it triggers do not write back to the presenter.
        /// </summary>
        public void UpdateIntervalControls()
        {
            // Returns at once while updates are suspended, so nested calls from the change
            // handlers during a load or refresh do nothing.
            if (IsUpdateSuspended)
                return;

            SuspendUpdate();
            try
            {
                dtStart.DateTime = presenter.Start.Date;
                dtEnd.DateTime = presenter.End.Date;
                timeStart.Time = DateTime.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks);
                timeEnd.EditValue = DateTime.MinValue.AddTicks(presenter.End.TimeOfDay.Ticks);


                // & binds tighter than |, so this reads as AllDay or (recurring and pattern). For
                // example, a recurring pattern that is not all-day is disabled, while a recurring
                // occurrence stays editable.
                dtStart.Enabled = !(presenter.AllDay | _apt.IsRecurring & apt.Type == AppointmentType.Pattern);
                dtEnd.Enabled = !(presenter.AllDay | _apt.IsRecurring & apt.Type == AppointmentType.Pattern);
                timeStart.Enabled = !(presenter.AllDay | _apt.IsRecurring & apt.Type == AppointmentType.Pattern);
                timeEnd.Enabled = !(presenter.AllDay | _apt.IsRecurring & apt.Type == AppointmentType.Pattern);
            }
            finally
            {
                ResumeUpdate();
            }
        }

        /// <summary>
        /// A new start date goes straight to the presenter with no interval check.
        /// UpdateIntervalControls then reloads both ends from the presenter.
        /// </summary>
        private void dtStart_EditValueChanged(object sender, EventArgs e)
        {
            if (!IsUpdateSuspended)
            {
                presenter.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay;
            }
            UpdateIntervalControls();
        }

        /// <summary>
        /// Same as the start-date handler: the day and the time of day are combined into
        /// presenter.Start, and the editors are then refreshed.
        /// </summary>
        private void timeStart_EditValueChanged(object sender, EventArgs e)
        {
            if (!IsUpdateSuspended)
            {
                presenter.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay;
            }
            UpdateIntervalControls();
        }

        /// <summary>
        /// A new end time is kept only when IsIntervalValid finds the end is not before the start.
        /// Otherwise the time editor is set back to the presenter's end time of day.
        /// </summary>
        private void timeEnd_EditValueChanged(object sender, EventArgs e)
        {
            if (!IsUpdateSuspended)
            {
                if (IsIntervalValid())
                {
                    presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay;
                }
                else
                {
                    timeEnd.EditValue = presenter.End.TimeOfDay;
                }
            }
        }
        /// <summary>
        /// A new end date follows the same rule; an invalid one is replaced by the presenter's end
        /// date.
        /// </summary>
        private void dtEnd_EditValueChanged(object sender, EventArgs e)
        {
            if (!IsUpdateSuspended)
            {
                if (IsIntervalValid())
                {
                    presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay;
                }
                else
                {
                    dtEnd.EditValue = presenter.End.Date;
                }
            }
        }

        /// <summary>
        /// Combines each date editor's value with its time editor's time of day and compares the
        /// two. An equal start and end count as valid: on one day, 10:00 to 10:00 passes, while
        /// 10:00 to 09:59 fails.
        /// </summary>
        public bool IsIntervalValid()
        {
            DateTime apptStart = dtStart.DateTime.AddTicks(timeStart.Time.TimeOfDay.Ticks);
            DateTime apptEnd = dtEnd.DateTime.AddTicks(timeEnd.Time.TimeOfDay.Ticks);
            return DateTime.Compare(apptEnd, apptStart) >= 0;
        }

        /// <summary>
        /// An all-day change goes to the presenter at once, and the interval editors are then
        /// enabled or disabled to match.
        /// </summary>
        private void checkAllDay_CheckedChanged(object sender, EventArgs e)
        {
            presenter.AllDay = checkAllDay.Checked;
            UpdateIntervalControls();
        }

        /// <summary>
        /// Binds cboClients to all visible clients and cboMeetings to the meetings view, both keyed
        /// by ClientGUID. That key is what lets btnOK_Click and UpdateForm treat both values as a
        /// Guid.
        /// </summary>
        public void GetClients()
        {
            ICollection<UserVisibleClientList> allClients;
            XPView meetingClients;


            // class - ALL clients
            allClients = presenter.GetClients();

            // class - meetings
            meetingClients = presenter.GetMeetings();




            // cboClient lookup
            RepositoryItemLookUpEdit repo = cboClients.Properties;

            // switch client name display
            if (My.MyApplication.MPS.ClientNameLastFirst)
            {
                // Only one of the two name columns is shown, and DisplayMember uses the same
                // column so the closed editor shows the name in the same order as the list.
                repo.Columns["ClientLastFirstName"].Visible = true;
                repo.Columns["ClientFirstLastName"].Visible = false;
                repo.DisplayMember = "ClientLastFirstName";

                repo.Columns["ClientLastFirstName"].SortOrder = ColumnSortOrder.Ascending; // sorts appt client list
                // SortColumnIndex points at the same visible name column that is sorted ascending,
                // so the list is ordered by the name format the user sees.
                repo.SortColumnIndex = repo.Columns.IndexOf(repo.Columns["ClientLastFirstName"]); // sorts appt edit client list
            }
            else
            {
                repo.Columns["ClientLastFirstName"].Visible = false;
                repo.Columns["ClientFirstLastName"].Visible = true;
                repo.DisplayMember = "ClientFirstLastName";

                repo.Columns["ClientFirstLastName"].SortOrder = ColumnSortOrder.Ascending; // sorts appt client list
                repo.SortColumnIndex = repo.Columns.IndexOf(repo.Columns["ClientFirstLastName"]); // sorts appt edit client list
            }

            repo.DataSource = allClients;
            repo.ValueMember = "ClientGUID";

            // ForceInitialize runs last, after the columns, sort, data source and key are all set.
            repo.ForceInitialize(); // sorts appt edit client list
            repo = null;




            // cboMeetings lookup
            RepositoryItemLookUpEdit repoMeetings = cboMeetings.Properties;
            // The meetings view bound here is the XPView that btnOK_Click casts back to count
            // meeting types.
            repoMeetings.DataSource = meetingClients;
            repoMeetings.ValueMember = "ClientGUID";
            repoMeetings.DisplayMember = "ClientFirstLastName";
        }

        /// <summary>
        /// Rebinds the referral lookup to the current client's referrals and chooses one to show:
        /// for a new appointment, the first referral marked current; for an existing appointment,
        /// the stored referral if this client still has it. In any other case nothing is shown, and
        /// in most of those cases the presenter's referral is cleared as well.
        /// </summary>
        public void GetClientReferrals()
        {
            // if client changed, if no referral then clear lookup
            ddReferral.EditValue = null;

            // reload referrals for this new client
            ICollection<Referral> referrals;
            // Reads presenter.Client directly, so a client must be set before this is called.
            referrals = presenter.Client.Referrals;

            //send to cboReferrals
            RepositoryItemLookUpEdit repo = ddReferral.Properties;
            // A ValueMember of This makes the edit value the Referral object itself, which
            // btnOK_Click casts straight to Referral.
            repo.ValueMember = "This";
            repo.DisplayMember = "ReferrersReferrerFullName";

            repo.DataSource = referrals;


            // clear referral if none exist for this client (new appointment)
            if (Information.IsNothing(referrals))
            {
                // Without a referral collection the presenter's referral is cleared too, so no
                // earlier referral stays on the appointment.
                presenter.AppointmentReferralGUID = null;
                ddReferral.EditValue = null;
                return;
            }


            // pick the current referral - if New Appointment
            if (presenter.IsNewAppointment)
            {
                // Only the first referral marked current is shown. If none is marked, the lookup
                // stays cleared and the presenter's referral is left unchanged.
                foreach (Referral referral in referrals)
                {
                    // if the referral is the CURRENT referral, display it
                    if (referral.IsCurrentReferral.Equals(true))
                    {
                        ddReferral.EditValue = referral;
                        return;
                    }
                }
                return;
            }


            // load existing - if Existing Appointment
            //-----------------------------
            if (!Information.IsNothing(presenter.AppointmentReferralGUID))
            {
                bool found = false;

                foreach (Referral referral in referrals)
                {
                    // Matching is by ReferralGUID rather than object identity, so the stored
                    // referral is found even when it is a different object.
                    if (referral.ReferralGUID.Equals(presenter.AppointmentReferralGUID.ReferralGUID))
                    {
                        found = true;
                        break;
                    }
                }


                if (found)
                {
                    ddReferral.EditValue = presenter.AppointmentReferralGUID;
                    return;
                }

                // A stored referral that is not in this client's list is removed from both the
                // presenter and the lookup.
                presenter.AppointmentReferralGUID = null;
                ddReferral.EditValue = null;
                return;
            }

            // load null, if no referral
            presenter.AppointmentReferralGUID = null;
            // An existing appointment with no stored referral ends with both the presenter and the
            // lookup empty.
            ddReferral.EditValue = null;
        }

        /// <summary>
        /// Binds the created-by lookup to the application's active user list, keyed by UserID,
        /// which btnOK_Click casts to int.
        /// </summary>
        public void GetUsers()
        {
            // created by lookup
            RepositoryItemLookUpEdit repo = cboAppointmentCreatedBy.Properties;
            repo.ValueMember = "UserID";
            repo.DisplayMember = "UserFirstLastName";
            repo.DataSource = My.MyApplication.ActiveUserList;
        }




        #endregion


    }
}
