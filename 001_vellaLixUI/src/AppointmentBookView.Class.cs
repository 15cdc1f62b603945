/*
 * Drives the scheduler side of the appointment book: it opens the appointment editor, keeps
 * practitioner calendars checked and coloured, maps custom appointment fields onto the storage,
 * and builds the text shown on each appointment. Create_EditAppointments prepares the appointment
 * (a new one with the default duration, or an existing one after a read-only check), records its
 * original practitioner, referral and stored GUID, then hands off to
 * Create_EditAppointmentsExtracted, which applies the pending client and preset times and shows
 * the editor modally. InitAppointmentDisplayText sets the visible text and fills the description
 * through GetCustomDescription, which also sets the form's Appointment and Client fields. Storage
 * events are detached around programmatic changes and reattached afterwards, so those handlers do
 * not fire for the form's own updates.
 */
using System;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraScheduler;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule
    {
        /// <summary>
        /// When true, the next Create_EditAppointmentsExtracted call overwrites start, end,
        /// location label and practitioner from the _newAppt* fields and then resets this flag to
        /// false, so preset values apply to one opening of the editor only.
        /// </summary>
        private bool _newApptTimesAreKnown;

        /// <summary>
        /// Replaces the scheduler's own edit form. Every path through this method, including both
        /// catch blocks, the read-only return and the normal path in
        /// Create_EditAppointmentsExtracted, sets e.Handled to true so the built-in DevExpress form
        /// is not shown as well.
        /// </summary>
        public void Create_EditAppointments(ref AppointmentFormEventArgs e)
        {
            try
            {
                Appointment apt;
                // A null appointment means a new booking: it starts now and lasts
                // AppointmentDefaultDuration minutes, e.g. 30 at 9:00 gives 9:00 to 9:30.
                // OriginalPractitioner of -1 marks that there was no earlier practitioner.
                if (e.Appointment == null)
                {
                    apt = SchedulerStorage1.CreateAppointment(AppointmentType.Normal, DateAndTime.Now, DateAndTime.DateAdd(DateInterval.Minute, Convert.ToDouble(MyApplication.MPS.AppointmentDefaultDuration), DateAndTime.Now));
                    OriginalPractitioner = -1;
                }
                else
                {
                    // The practitioner is recorded before the read-only check, so it is still set
                    // when that check returns early.
                    OriginalPractitioner = Conversions.ToInteger(e.Appointment.ResourceId);
                    // A read-only calendar stops here with a message, before the appointment,
                    // referral or GUID state is touched.
                    if (presenter.PractitionerIsReadonly((int)e.Appointment.ResourceId))
                    {
                        XtraMessageBox.Show("Calendar is Read only. Cannot be edited", "Cannot proceed", MessageBoxButtons.OK, MessageBoxIcon.Information);
                        e.Handled = true;
                        return;
                    }
                    apt = e.Appointment;
                    // The referral held in the custom field is cached in
                    // _initialAppointmentReferral, or null when the field is empty;
                    // Create_EditAppointmentsExtracted reads the same field again from
                    // e.Appointment.
                    if (Information.IsNothing(apt.CustomFields["AppointmentReferralGUID"]))
                    {
                        _initialAppointmentReferral = null;
                    }
                    else
                    {
                        _initialAppointmentReferral = (Referral)apt.CustomFields["AppointmentReferralGUID"];
                    }
                }

                // New appointments get the user's current location as their label, the default
                // duration and an empty GUID. Existing ones take the GUID of the persisted record
                // that GetAppointment finds, with Guid.Empty when no record is found.
                if (SchedulerStorage1.Appointments.IsNewAppointment(apt))
                {
                    apt.LabelKey = MyApplication.MPS.UserCurrentLocation;
                    apt.Duration = TimeSpan.FromMinutes(MyApplication.MPS.AppointmentDefaultDuration);
                    AppointmentGUID = Guid.Empty;
                }
                else
                {
                    Appointments appt = GetAppointment(apt);
                    if (!Information.IsNothing(appt))
                        AppointmentGUID = appt.AppointmentGUID;
                    else
                        AppointmentGUID = Guid.Empty;
                }

                // The recurrence form opens only when the appointment is the pattern of a
                // recurring series, not one of its occurrences.
                openRecurrenceForm = apt.IsRecurring && apt.Type == AppointmentType.Pattern;

                Create_EditAppointmentsExtracted(ref e, apt);
                // After the dialog closes, a pattern appointment is taken out of the selection.
                // The non-short-circuit & evaluates both operands.
                if (apt.Type == AppointmentType.Pattern & schAppointments.SelectedAppointments.Contains(apt))
                    schAppointments.SelectedAppointments.Remove(apt);
            }
            catch (InvalidCastException ex)
            {
                // A failed cast, such as of ResourceId or the referral field, is swallowed without
                // a message; the event is only marked handled.
                e.Handled = true;
            }
            catch (Exception ex)
            {
                // Any other failure is shown to the user and still marks the event handled, so no
                // second form appears.
                XtraMessageBox.Show("Error showing Appointment Form" + "\r\n" + "\r\n" + ex.Message, "Clinic Suite Error", MessageBoxButtons.OK);
                e.Handled = true;
            }
        }

        private void Create_EditAppointmentsExtracted(ref AppointmentFormEventArgs e, Appointment apt)
        {
            // Unless the form was created remotely, Client is cleared and then reloaded from the
            // appointment's "Client" field. When _createdRemotely is set, the Client already
            // assigned is kept and is written onto the appointment below.
            if (!_createdRemotely)
                Client = null;
            if (!_createdRemotely && !Information.IsNothing(e.Appointment.CustomFields["Client"]))
                Client = (Client)e.Appointment.CustomFields["Client"];
            if (Information.IsNothing(e.Appointment.CustomFields["AppointmentReferralGUID"]))
            {
                _initialAppointmentReferral = null;
            }
            else
            {
                _initialAppointmentReferral = (Referral)e.Appointment.CustomFields["AppointmentReferralGUID"];
            }

            if (Client is not null)
            {
                // AppointmentChanging is detached while the Client field is written so that its
                // handler does not run for this programmatic change; it is reattached straight
                // after.
                SchedulerStorage1.AppointmentChanging -= SchedulerStorage1_AppointmentChanging;
                apt.CustomFields["Client"] = Client;
                SchedulerStorage1.AppointmentChanging += SchedulerStorage1_AppointmentChanging;
            }

            // Preset start, end, location and practitioner override the values chosen in
            // Create_EditAppointments, including the default duration given to new appointments.
            if (_newApptTimesAreKnown)
            {
                apt.Start = _newApptStart;
                apt.End = _newApptEnd;
                apt.LabelKey = _newApptLocation;
                apt.ResourceId = _newApptPractitioner;
                _newApptTimesAreKnown = false;
            }

            // When an Appointments collection is loaded, its Session becomes the presenter's unit
            // of work, and the editor is given that same unit of work.
            if (!Information.IsNothing(Appointments))
                presenter.UowAppts = (UOWBPA)Appointments.Session;
            var f = new AppointmentEditView_Grid(this, apt, openRecurrenceForm, presenter.UowAppts);
            {
                var withBlock = f;
                // ShowDialog blocks until the editor closes. ManualUpdateAppointments(false) runs
                // only when the user confirmed with OK and the editor reports that a client was
                // added. Client is then cleared and the form disposed.
                e.DialogResult = withBlock.ShowDialog();
                if (e.DialogResult == DialogResult.OK && f.ClientAdded)
                    ManualUpdateAppointments(false);
                Client = null;
                e.Handled = true;
                f.Dispose();
            }
        }

        public int ExportCount
        {
            get
            {
                return _exportCount;
            }

            set
            {
                if (_exportCount < 0)
                    _exportCount = 0;
                _exportCount = value;
            }
        }

        /// <summary>
        /// Practitioner id the edited appointment had when the editor opened, or -1 for a new
        /// appointment.
        /// </summary>
        public int OriginalPractitioner
        {
            get
            {
                return _OriginalPractitioner;
            }
            set
            {
                _OriginalPractitioner = value;
            }
        }

        /// <summary>
        /// Reapplies calendar visibility and colours first, then work hours.
        /// </summary>
        public void CalendarsUpdated()
        {
            SetVisibleCalendars_UpdateColourPrefs();
            SetWorkHours();
        }
        /// <summary>
        /// Walks Practitioners with a shared index i, pairing each record with the item at the same
        /// position in ResourcesCheckedListBoxControl1 and in SchedulerStorage1.Resources, so all
        /// three must be in the same order and of the same length. Items are only ever unchecked
        /// here, never checked. The colour is an ARGB integer, e.g. -16776961 (0xFF0000FF) gives
        /// opaque blue.
        /// </summary>
        private void SetVisibleCalendars_UpdateColourPrefs()
        {
            if (Practitioners != null)
            {
                var i = 0;
                foreach (DevExpress.Xpo.ViewRecord p in Practitioners)
                {
                    if (!(MyApplication.MPS.ShowAvailablePractitionersOnly) && !((bool)p["ShowCalendar"]))
                        ResourcesCheckedListBoxControl1.Items[i].CheckState = System.Windows.Forms.CheckState.Unchecked;
                    SchedulerStorage1.Resources[i].SetColor(System.Drawing.Color.FromArgb(Conversions.ToInteger(p["CalendarBackColour"])));
                    i += 1;
                }
                schAppointments.Refresh();
            }
        }

        /// <summary>
        /// Reads the user id from the open MainForm. OpenForms returns null when no form has that
        /// name, so this fails if MainForm is not open.
        /// </summary>
        public int UserID
        {
            get
            {
                return ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).UserID;
            }
        }

        /// <summary>
        /// All three interface UserID properties forward to the same public UserID.
        /// </summary>
        int IAppointmentBook.UserID
        {
            get
            {
                return UserID;
            }
        }
        int IAppointmentsReminders.UserID
        {
            get
            {
                return UserID;
            }
        }

        int IPractitionerSchedule.UserID
        {
            get
            {
                return UserID;
            }
        }

        /// <summary>
        /// The list index is used as the storage resource index, so the list and Resources must be
        /// in the same order. Any state other than Checked, including Indeterminate, is saved as
        /// false. The wait cursor covers the save and the button reset.
        /// </summary>
        private void CalendarListCheckedListBoxControl_ItemCheck(object sender, DevExpress.XtraEditors.Controls.ItemCheckEventArgs e)
        {
            this.Cursor = Cursors.WaitCursor;
            var id = Conversions.ToInteger(SchedulerStorage1.Resources[e.Index].Id);
            bool check;
            if (e.State == CheckState.Checked)
            {
                check = true;
            }
            else
            {
                check = false;
            }


            presenter.SavePractitioner(id, check);

            ResetCalendarButtons();
            this.Cursor = Cursors.Default;
        }


        /// <summary>
        /// Hides the scheduler and brings LabelControl1 forward when no filtered resource is
        /// visible, which includes the case where there are no resources at all. FilterResource is
        /// detached while the filtered resources are queried and reattached at the end.
        /// </summary>
        private void SchedularVisibilityManager()
        {
            SchedulerStorage1.FilterResource -= SchedulerStorage1_FilterResource;
            ResourceBaseCollection r = schAppointments.ActiveView.GetFilteredResources();
            bool vis = false;
            foreach (Resource rsc in r)
            {
                if (rsc.Visible == true)
                {
                    vis = true;
                    break;
                }
            }

            if (!vis)
            {
                schAppointments.Visible = false;
                LabelControl1.BringToFront();
            }
            else
            {
                schAppointments.Visible = true;
                LabelControl1.SendToBack();
            }

            SchedulerStorage1.FilterResource += SchedulerStorage1_FilterResource;
        }

        /// <summary>
        /// Each mapping binds a custom field name to a data member. BeginUpdate and EndUpdate batch
        /// all the additions into one storage update. The names must match the string keys used
        /// elsewhere, such as "AppointmentNotes" and "AppointmentTypeID" in the display handlers.
        /// Client, ItemGUID and AppointmentReferralGUID are bound to members ending in "!" with a
        /// Guid value type, and the rest of the class reads Client and AppointmentReferralGUID back
        /// as Client and Referral objects.
        /// </summary>
        private void AddCustomFieldsMapping()
        {
            SchedulerStorage1.BeginUpdate();
            var customMapping = new AppointmentCustomFieldMapping("Client", "Client!", FieldValueType.Guid);
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping);
            var customMapping3 = new AppointmentCustomFieldMapping("AppointmentEmailReminder", "AppointmentEmailReminder");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping3);
            var customMapping4 = new AppointmentCustomFieldMapping("AppointmentPhoneReminder", "AppointmentPhoneReminder");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping4);
            var customMapping5 = new AppointmentCustomFieldMapping("AppointmentConfirmationLetter", "AppointmentConfirmationLetter");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping5);
            var customMapping6 = new AppointmentCustomFieldMapping("AppointmentSMSReminder", "AppointmentSMSReminder");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping6);
            var customMapping7 = new AppointmentCustomFieldMapping("AppointmentConfirmationLetterSent", "AppointmentConfirmationLetterSent");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping7);
            var customMapping8 = new AppointmentCustomFieldMapping("AppointmentConfirmationLetterDate", "AppointmentConfirmationLetterDate");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping8);
            var customMapping10 = new AppointmentCustomFieldMapping("AppointmentCreated", "AppointmentCreated");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping10);
            var customMapping11 = new AppointmentCustomFieldMapping("AppointmentCreatedBy", "AppointmentCreatedBy");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping11);
            var customMapping12 = new AppointmentCustomFieldMapping("ReminderSent", "ReminderSent");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping12);
            var customMapping13 = new AppointmentCustomFieldMapping("ClientHasArrived", "ClientHasArrived");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping13);
            var customMapping14 = new AppointmentCustomFieldMapping("AppointmentCancelled", "AppointmentCancelled");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping14);
            var customMapping15 = new AppointmentCustomFieldMapping("AppointmentNotes", "AppointmentNotes");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping15);
            var customMapping21 = new AppointmentCustomFieldMapping("ItemGUID", "AppointmentItemGUID!", FieldValueType.Guid);
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping21);
            var customMapping23 = new AppointmentCustomFieldMapping("AppointmentSMSReminderSent", "AppointmentSMSReminderSent");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping23);
            var customMapping24 = new AppointmentCustomFieldMapping("AppointmentEmailReminderSent", "AppointmentEmailReminderSent");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping24);
            var customMapping25 = new AppointmentCustomFieldMapping("AppointmentPhoneReminderSent", "AppointmentPhoneReminderSent");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping25);
            var customMapping26 = new AppointmentCustomFieldMapping("AppointmentTypeID", "AppointmentTypeID");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping26);
            var customMapping27 = new AppointmentCustomFieldMapping("CancellationReasonGUID", "CancellationReasonGUID");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping27);
            var customMapping28 = new AppointmentCustomFieldMapping("AppointmentReferralGUID", "AppointmentReferralGUID!", FieldValueType.Guid);
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping28);
            var customMapping29 = new AppointmentCustomFieldMapping("OutlookEntryID", "OutlookEntryID");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping29);
            var customMapping30 = new AppointmentCustomFieldMapping("AppointmentGLGUID", "AppointmentGLGUID");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping30);
            var customMapping31 = new AppointmentCustomFieldMapping("AppointmentInvoiced", "AppointmentInvoiced");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping31);
            var customMapping32 = new AppointmentCustomFieldMapping("CanEditAppt", "CanEditAppt");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping32);
            var customMapping33 = new AppointmentCustomFieldMapping("AppointmentReminder", "AppointmentReminder");
            SchedulerStorage1.Appointments.CustomFieldMappings.Add(customMapping33);
            SchedulerStorage1.EndUpdate();
        }

        /// <summary>
        /// Disposed appointments are skipped. For type 3 with non-empty notes, the text becomes the
        /// notes. Otherwise, for type 1 when ViewAllClients is off and the user cannot access the
        /// client, the text is replaced by "Client Name Hidden", the description is cleared, and
        /// the method returns before GetCustomDescription runs.
        /// </summary>
        private void schAppointments_InitAppointmentDisplayText(object sender, AppointmentDisplayTextEventArgs e)
        {
            if (!e.ViewInfo.Appointment.IsDisposed)
            {
                if (!string.IsNullOrEmpty(e.Appointment.CustomFields["AppointmentNotes"].ToString()) && Conversions.ToInteger(e.Appointment.CustomFields["AppointmentTypeID"]) == 3)
                {
                    e.Text = e.Appointment.CustomFields["AppointmentNotes"].ToString();
                }
                else if (!ViewAllClients && e.Appointment.CustomFields["AppointmentTypeID"].Equals(1) && e.Appointment.CustomFields is not null && !PermissionsManager.CanAccessClient(((Appointments)e.Appointment.GetSourceObject(SchedulerStorage1)).Client.ClientGUID))
                {
                    e.Text = "Client Name Hidden";
                    e.Description = string.Empty;
                    return;
                }

                e.Description = GetCustomDescription(e.Appointment, false);
            }
        }

        /// <summary>
        /// Builds the description in this order: "Cancelled" or phone numbers, then referral info,
        /// notes, the red flag note and the outstanding balance. Referral info follows with a
        /// space; every later part starts on a new line unless nothing has been written yet, e.g.
        /// phones P and notes N give "P\r\nN". Side effect: sets the form's Appointment and Client
        /// fields. It returns "" when the appointment has no source object, and an exception in the
        /// outer try returns whatever text was built so far.
        /// </summary>
        private string GetCustomDescription(Appointment apt, bool IsTooltip = false)
        {
            System.Text.StringBuilder appendstring = new System.Text.StringBuilder();
            try
            {
                if (!Information.IsNothing(apt.CustomFields))
                {
                    Appointment = ((Appointments)apt.GetSourceObject((DevExpress.XtraScheduler.ISchedulerStorageBase)SchedulerStorage1));
                    if (Information.IsNothing(Appointment))
                        return "";
                    Client = (Client)apt.CustomFields["Client"];
                    if (Conversions.ToBoolean(apt.CustomFields["AppointmentCancelled"]))
                    {
                        appendstring.Append("Cancelled");
                    }
                    else if ((_showClientPhonesInApptBook | IsTooltip) && Appointment.AppointmentTypeID == 1)
                    {
                        appendstring.Append(presenter.GetPhoneNos(Client, IsTooltip));
                    }

                    // The comparison with "Cancelled" keeps referral info off cancelled
                    // appointments, because that word is written only in the cancelled branch.
                    if (Appointment.AppointmentTypeID == 1 && Operators.CompareString(appendstring.ToString(), "Cancelled", TextCompare: false) != 0)
                    {
                        if (MyApplication.MPS.ShowReferralCount)
                        {
                            if (!Information.IsNothing(apt.CustomFields["AppointmentReferralGUID"]))
                            {
                                var blankReferralGUID = Guid.Empty;
                                // Guid.Empty.Equals is true only when the field holds a Guid equal
                                // to Guid.Empty, so an empty Guid adds no referral text.
                                if (!blankReferralGUID.Equals(apt.CustomFields["AppointmentReferralGUID"]))
                                {
                                    try
                                    {
                                        var ri = new ReferralInfo((Referral)apt.CustomFields["AppointmentReferralGUID"], Appointment.AppointmentGUID);
                                        appendstring.AppendFormat(" {0}", ri.ReferralInfoString);
                                    }
                                    catch (Exception ex)
                                    {
                                        // A failure while building the referral text is reported
                                        // to Raygun in the background with the current user's name
                                        // as identifier, and the description continues without
                                        // that part. The notes, red flag and balance blocks handle
                                        // their failures the same way.
                                        MyApplication.RayGun.SendInBackground(ex, null, null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(MyApplication.CurrentUser.UserFirstLastName));
                                    }
                                }
                            }
                        }
                    }

                    if (_showApptNotesInApptBook)
                    {
                        try
                        {
                            if (appendstring.Length == 0)
                            {
                                // A null notes field makes ToString throw; the catch reports it
                                // and the description goes on without notes.
                                appendstring.Append(apt.CustomFields["AppointmentNotes"].ToString());
                            }
                            else
                            {
                                appendstring.AppendFormat("{0}{1}", Constants.vbCrLf, apt.CustomFields["AppointmentNotes"].ToString());
                            }
                        }
                        catch (Exception ex)
                        {
                            MyApplication.RayGun.SendInBackground(ex, null, null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(MyApplication.CurrentUser.UserFirstLastName));
                        }
                    }

                    // Red flag notes are marked with a leading "**" and are added only for type 1
                    // appointments whose client the presenter flags.
                    if (Appointment.AppointmentTypeID == 1)
                    {
                        if (presenter.ClientHasRedFlag(Client) == true)
                        {
                            try
                            {
                                if (appendstring.Length == 0)
                                {
                                    appendstring.AppendFormat("**{0}", presenter.GetClientRedFlagNote(Client));
                                }
                                else
                                {
                                    appendstring.AppendFormat("{0}**{1}", Constants.vbCrLf, presenter.GetClientRedFlagNote(Client));
                                }
                            }
                            catch (Exception ex)
                            {
                                MyApplication.RayGun.SendInBackground(ex, null, null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(MyApplication.CurrentUser.UserFirstLastName));
                            }
                        }
                    }

                    if (Appointment.AppointmentTypeID == 1 && _showOutstandingBalance)
                    {
                        try
                        {
                            Guid clientGUID = Client.ClientGUID;
                            if (presenter.ClientHasOutstandingBalance(clientGUID))
                            {
                                if (appendstring.Length == 0)
                                {
                                    // The "c" format uses the current culture's currency, e.g.
                                    // 12.5 shows as "Balance Owing: $12.50" under en-US.
                                    appendstring.AppendFormat("Balance Owing: {0}", Strings.Format(presenter.GetOutstandingBalance(clientGUID), "c"));
                                }
                                else
                                {
                                    appendstring.AppendFormat("{0}Balance Owing: {1}", Constants.vbCrLf, Strings.Format(presenter.GetOutstandingBalance(clientGUID), "c"));
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            MyApplication.RayGun.SendInBackground(ex, null, null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(MyApplication.CurrentUser.UserFirstLastName));
                        }
                    }
                }
            }
            catch (Exception ex)
            {
            }

            // Holds all parts that succeeded, or an empty string when nothing applied.
            return appendstring.ToString();
        }

        /// <summary>
        /// Images are adjusted only in Day and WorkWeek views, and only for appointments that are
        /// not disposed.
        /// </summary>
        private void schAppointments_InitAppointmentImages(object sender, DevExpress.XtraScheduler.AppointmentImagesEventArgs e)
        {
            if (!e.ViewInfo.Appointment.IsDisposed && e.Appointment is not null)
            {
                if (schAppointments.ActiveViewType == SchedulerViewType.Day || schAppointments.ActiveViewType == SchedulerViewType.WorkWeek)
                {
                    AdjustAppointmentImages(e.ImageInfoList, e.Appointment);
                }
            }
        }

        /// <summary>
        /// Exposes ImageCollection1 under a second name; both refer to the same collection.
        /// </summary>
        private ImageCollection CustomImages
        {
            get
            {
                return ImageCollection1;
            }
        }

        /// <summary>
        /// Adds an entry that points to an image by index instead of holding the image itself. It
        /// is static and uses no form state.
        /// </summary>
        private static void AddImageByIndex(DevExpress.XtraScheduler.Drawing.AppointmentImageInfoCollection collection, int index)
        {
            var imageInfo = new DevExpress.XtraScheduler.Drawing.AppointmentImageInfo();
            imageInfo.ImageIndex = index;
            collection.Add(imageInfo);
        }
    }
}
