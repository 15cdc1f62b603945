/*
 * Part of the appointment book ribbon form, holding the scheduler, notes, tasks and messages
 * handlers. It opens a client's appointment list and jumps back to the chosen booking, sends quick
 * SMS or email to the current Client, and prints or sets up pages for the scheduler using the main
 * form's date navigator range. It builds tooltip status text from appointment custom fields and
 * binds presenter collections to storages, grids and repository editors. Client is shared state:
 * it is set before creating, texting or emailing and cleared afterwards. SuspendNotesUpdate is
 * raised while a note dialog or delete prompt is open.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraBars;
using DevExpress.XtraCharts;
using DevExpress.XtraCharts.Native;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using DevExpress.XtraGrid.Views.WinExplorer;
using DevExpress.XtraLayout;
using DevExpress.XtraPrinting;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.XtraScheduler.Forms;
using DevExpress.XtraScheduler.Printing;
using DevExpress.XtraTab;
using DevExpress.XtraTreeList;
using vellaLix.MPPresenter;
using vellaLix.UI.My.Resources;
using MPSync;
using System.Linq.Expressions;
using System.ServiceModel;
using DevExpress.Data.Filtering;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Data.SqlClient;
using BelteZa;
using vellaLix.UI.My;
using DevExpress.XtraPrintingLinks;
using System.Runtime.InteropServices;
using System.Runtime.Remoting.Messaging;

namespace vellaLix.UI {
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IAppointmentBook, vellaLix.MPPresenter.IAppointmentsReminders, vellaLix.MPPresenter.IPractitionerSchedule
    {
        #region "Private Methods"

        /// <summary>
        /// Takes the client from the selected appointment's data object and shows that client's
        /// appointments modally. OK means a booking was picked, so the book jumps to its date.
        /// Ignore means the book should be reloaded from the main form. _aptSelected must be set
        /// and backed by a Data.Appointments row with a Client, or the cast or member access
        /// throws.
        /// </summary>
        private void SHowAllClientAppointments()
        {
            Guid clientGuid = ((Data.Appointments)_aptSelected.GetSourceObject(SchedulerStorage1)).Client.ClientGUID;


            // The presenter's unit of work is passed in so the dialog reads the same session as
            // the scheduler.
            var frm = new ClientAppointmentsView(presenter.UowAppts, clientGuid.ToString(), _aptSelected.Subject);
            frm.ShowDialog();
            if (frm.DialogResult == DialogResult.OK)
            {
                try
                {
                    // The wait dialog is hidden in finally, so it closes even when
                    // FindSelectedAppointment throws.
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading Appointment...");
                    FindSelectedAppointment(clientGuid, frm.AppointmentDate, false, true);
                }
                catch (Exception ex)
                {
                    throw ex;
                }
                finally
                {
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }

            // Checked separately from OK; any other result, such as Cancel, does nothing.
            if (frm.DialogResult == DialogResult.Ignore)
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Reloading Appointment...");
                ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).GetAppointmentBook();
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }


        #endregion

        #region "Public Methods"



        /// <summary>
        /// Reloads the appointment book through the main form, then asks MainForm.ApptBook, not
        /// necessarily this instance, to locate the client's appointment on the given date.
        /// ClientGuid must be in a GUID format, otherwise new Guid throws and finally still hides
        /// the wait dialog.
        /// </summary>
        public void GotoAppointment(string ClientGuid, DateTime AppointmentDate)
        {
            try
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading Appointment...");
                ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).GetAppointmentBook();
                MainForm.ApptBook.FindSelectedAppointment(new Guid(ClientGuid), AppointmentDate, false, true);
                return;
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }

        /// <summary>
        /// Opens the client details form as an MDI child of the main form and loads it from the
        /// current Appointment. The form is activated before LoadClientDetails, so it is already in
        /// front while details load.
        /// </summary>
        private void GotoClient()
        {
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading Client Details...");
            var frm = MainForm.GetClientForm();
            frm.MdiParent = My.MyProject.Application.OpenForms["MainForm"];
            frm.Show();
            frm.Activate();
            frm.LoadClientDetails(Appointment);
        }
        #endregion


        #region "Quick Send SMS"

        /// <summary>
        /// Client must be set before this handler runs, since its ClientGUID is read first.
        /// AppointmentGUID, UserID and ClientFirstLastName are passed to the SMS dialog as they
        /// stand at click time.
        /// </summary>
        private void SendClientSMS_Click(Object sender, EventArgs e)
        {
            using (var sms = new SMSSingle(Client.ClientGUID, AppointmentGUID, UserID, ClientFirstLastName))
            {

                sms.ShowDialog();

            }
            // Cleared after the dialog closes, so the next menu or tooltip has to set a fresh
            // Client.
            Client = null;
        }

        #endregion

        #region "Quick Send Email"

        /// <summary>
        /// Looks up the client's email address and hands a mailto: link to the shell, which opens
        /// the default mail handler.
        /// </summary>
        private void SendClientEmail_Click(Object sender, EventArgs e)
        {

            var email = new uEmail(My.MyApplication.MPS);
            var EmailString = email.GetEmailAddress(Client);
            // Strings.Len gives 0 for both null and empty strings, so either case shows the
            // message and returns with Client left set.
            if (Strings.Len(EmailString) == 0)
            {

                XtraMessageBox.Show("Client has no Email Address recorded", "No Email Address found", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;

            }

            System.Diagnostics.Process.Start("mailto:" + EmailString);
            Client = null;

        }
        #endregion

        #region "Printing"

        /// <summary>
        /// Appointment key passed to the SMS dialog together with Client.
        /// </summary>
        private Guid _appointmentGUID;

        public Guid AppointmentGUID
        {
            get
            {
                return _appointmentGUID;
            }

            set
            {
                _appointmentGUID = value;
            }
        }


        /// <summary>
        /// Chooses a print style from the scheduler's active view. Day, WorkWeek, Month and Week
        /// each set their style's date range from the main form's date navigator selection and
        /// return after previewing. Timeline, and any view not listed, falls out of the switch and
        /// previews with whatever style kind was chosen, or the default kind.
        /// </summary>
        private void barbtnitmPrintPreview_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {

            SchedulerPrintStyleKind CurrentPrintStyleKind = default;
            var activeView = schAppointments.ActiveViewType;

            switch (activeView)
            {
                case var @case when @case == SchedulerViewType.Day:
                    {
                        CurrentPrintStyleKind = SchedulerPrintStyleKind.Daily;
                        var dps = (DailyPrintStyle)schAppointments.PrintStyles[CurrentPrintStyleKind];
                        dps.UseDefaultRange = false;
                        dps.StartRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionStart;
                        dps.EndRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionEnd;

                        schAppointments.ActiveView.GetVisibleIntervals();
                        // Day printing is limited to the rows currently visible. Example: a top
                        // row at 09:00, 20 visible rows and a 15-minute scale give an end time of
                        // 09:00 + 20 × 15 min = 14:00.
                        dps.PrintTime.Start = schAppointments.DayView.TopRowTime;
                        dps.PrintTime.End = schAppointments.DayView.TopRowTime + new TimeSpan(schAppointments.DayView.ViewInfo.VisibleRows.Count * schAppointments.DayView.TimeScale.Ticks);

                        schAppointments.ShowPrintPreview(dps);
                        return;
                    }

                case var case1 when case1 == SchedulerViewType.WorkWeek:
                    {
                        CurrentPrintStyleKind = SchedulerPrintStyleKind.Weekly;
                        var wps = (WeeklyPrintStyle)schAppointments.PrintStyles[CurrentPrintStyleKind];
                        wps.UseDefaultRange = false;
                        wps.StartRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionStart;
                        wps.EndRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionEnd;
                        schAppointments.ShowPrintPreview(wps);
                        return;
                    }

                case var case2 when case2 == SchedulerViewType.Month:
                    {
                        CurrentPrintStyleKind = SchedulerPrintStyleKind.Monthly;
                        var ms = (MonthlyPrintStyle)schAppointments.PrintStyles[CurrentPrintStyleKind];
                        ms.UseDefaultRange = false;
                        ms.StartRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionStart;
                        ms.EndRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionEnd;
                        schAppointments.ShowPrintPreview(ms);
                        return;
                    }

                case var case3 when case3 == SchedulerViewType.Timeline:
                    {
                        CurrentPrintStyleKind = SchedulerPrintStyleKind.CalendarDetails;
                        break;
                    }
                case var case4 when case4 == SchedulerViewType.Week:
                    {
                        CurrentPrintStyleKind = SchedulerPrintStyleKind.Weekly;
                        var wps = (WeeklyPrintStyle)schAppointments.PrintStyles[CurrentPrintStyleKind];
                        wps.UseDefaultRange = false;
                        wps.StartRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionStart;
                        wps.EndRangeDate = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SelectionEnd;
                        schAppointments.ShowPrintPreview(wps);
                        return;
                    }
            }

            // Reached for Timeline (CalendarDetails) or an unmatched view type (default style
            // kind); no range is set here.
            schAppointments.ShowPrintPreview(schAppointments.PrintStyles[CurrentPrintStyleKind]);

        }


        /// <summary>
        /// Opens the scheduler's page setup form and relabels its resources tab as Practitioners.
        /// It forces grouping by resources with the active view's group type and locks those
        /// controls. Afterwards it puts back the print style that was active before the dialog and
        /// saves all print styles as XML in the current user's folder.
        /// </summary>
        private void barbtnitmPageSetup_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            var oldStyle = schAppointments.ActivePrintStyle;
            using (var form_op = new PageSetupForm(schAppointments))
            {

                // Depends on the form's internal control keys; IndexOfKey returns -1 when a key is
                // absent, and indexing with -1 then throws.
                int xtControlIndex = form_op.Controls.IndexOfKey("xtraTabControl");
                int tabpagesIndex = form_op.Controls[xtControlIndex].Controls.IndexOfKey("tabPageResources");
                var tabPageRes = (XtraTabPage)form_op.Controls[xtControlIndex].Controls[tabpagesIndex];

                tabPageRes.Text = "Practitioners";

                try
                {

                    ((ImageComboBoxEdit)tabPageRes.Controls[0].Controls["cbgroupby"]).EditValue = "Resources";
                }
                catch (Exception ex)
                {
                }

                ((CheckEdit)tabPageRes.Controls[0].Controls["chkUseActiveViewGroupType"]).Checked = true;

                ProcessControls(tabPageRes);

                form_op.ShowDialog(schAppointments);
            }
            // Restores the style that was active before the dialog, whatever was picked inside it.
            schAppointments.ActivePrintStyle = oldStyle;
            // Path is UserFiles\<UserID>\printoptions.xml, built per user so each user keeps
            // separate print settings.
            schAppointments.PrintStyles.ToXml(System.IO.Path.Combine(My.MyApplication.MPS.UserFiles, Conversions.ToString(My.MyApplication.CurrentUser.UserID)) + @"\printoptions.xml", "Bp Allied");

        }


        /// <summary>
        /// Walks the control tree recursively. In every label or check box whose text contains
        /// "resource" in any case, it replaces "resource" and "Resource" with "Practitioner". For
        /// example, "Group by resource" becomes "Group by Practitioner". Labels and check boxes are
        /// not descended into. The three group-by controls are disabled wherever they are reached,
        /// matched by exact, case-sensitive Name.
        /// </summary>
        private void ProcessControls(Control ctlParent)
        {

            foreach (Control ctl in ctlParent.Controls)
            {
                if (ctl is LabelControl | ctl is CheckEdit)
                {
                    if (ctl.Text.ToLower().Contains("resource"))
                    {
                        ctl.Text = ctl.Text.Replace("resource", "Practitioner");
                        ctl.Text = ctl.Text.Replace("Resource", "Practitioner");
                    }
                }
                else if (ctl.Controls.Count > 0)
                    ProcessControls(ctl);
                if (ctl.Name == "cbGroupBy" || ctl.Name == "lblgroupby" || ctl.Name == "chkUseActiveViewGroupType")
                    ctl.Enabled = false;
            }

        }
        #endregion

        /// <summary>
        /// Set by each CreateNewAppointment overload before the scheduler opens its editor; true
        /// only when the caller passes CreatedRemotely = true.
        /// </summary>
        public bool _createdRemotely;

        /// <summary>
        /// Loads Client from the presenter before CreateAppointment, so it is already in place when
        /// the new appointment is created.
        /// </summary>
        public void CreateNewAppointment(Guid ClientGUID, bool CreatedRemotely)
        {
            Client = presenter.GetClient(ClientGUID);
            _createdRemotely = CreatedRemotely;
            schAppointments.CreateAppointment(false, false);
        }

        /// <summary>
        /// Clears Client and the remote flag so values left from an earlier call are not carried
        /// into this appointment.
        /// </summary>
        public void CreateNewAppointment()
        {
            _client = null;
            _createdRemotely = false;
            schAppointments.CreateAppointment(false, false);
        }


        private vellaLix.Data.Client _client;
        public vellaLix.Data.Client Client
        {
            get
            {
                return _client;
            }

            set
            {
                _client = value;
            }
        }

        private string _ClientFirstLastName;
        public string ClientFirstLastName
        {
            get
            {
                return _ClientFirstLastName;
            }
            set
            {
                _ClientFirstLastName = value;
            }
        }

        /// <summary>
        /// Builds a tooltip only for vertical appointment view infos and only while no popup menu
        /// is open. Client is cleared on every call that gets past the popup check. Any exception
        /// from building the tooltip is swallowed, so the tooltip is not shown and nothing
        /// propagates.
        /// </summary>
        private void ToolTipController1_BeforeShow(object sender, DevExpress.Utils.ToolTipControllerShowEventArgs e)
        {


            // if popupmenu is open, do not show tooltip.
            if (StateSvc.IsPopupMenuOpened)
                return;
            var toolTipController = (ToolTipController)sender;
            Client = null;


            try
            {
                if (toolTipController.ActiveObject is VerticalAppointmentViewInfo)
                {
                    GetAppointmentToolTip(e, toolTipController);

                }

            }
            catch (Exception ex)
            {

            }
        }

        /// <summary>
        /// Returns an empty string when SMS reminders are off, otherwise Sent or Required from the
        /// sent flag. The other status helpers follow the same two-flag pattern, and
        /// Conversions.ToBoolean turns a null custom field into false.
        /// </summary>
        private string GetSMSStatus(Appointment Appt)
        {

            string Status;
            if (Conversions.ToBoolean(Appt.CustomFields["AppointmentSMSReminder"]))
            {

                if (Conversions.ToBoolean(Appt.CustomFields["AppointmentSMSReminderSent"]))
                {
                    Status = "SMS: Reminder Sent";

                }
                else
                {
                    Status = "SMS: Reminder Required";
                }
            }
            else
            {
                Status = string.Empty;
            }

            return Status;
        }

        /// <summary>
        /// Email reminder status from the AppointmentEmailReminder and AppointmentEmailReminderSent
        /// custom fields; an empty string when reminders are off.
        /// </summary>
        private string GetEMailStatus(Appointment Appt)
        {

            string Status;
            if (Conversions.ToBoolean(Appt.CustomFields["AppointmentEmailReminder"]))
            {

                if (Conversions.ToBoolean(Appt.CustomFields["AppointmentEmailReminderSent"]))
                {
                    Status = "Email: Reminder Sent";

                }
                else
                {
                    Status = "Email: Reminder Required";
                }
            }
            else
            {
                Status = string.Empty;
            }

            return Status;
        }

        /// <summary>
        /// Once the letter is sent, the stored letter date is shown as two-digit day/month/year via
        /// Strings.Format; a null date gives an empty date part.
        /// </summary>
        private string GetLetterStatus(Appointment Appt)
        {

            string Status;
            if (Conversions.ToBoolean(Appt.CustomFields["AppointmentConfirmationLetter"]))
            {

                if (Conversions.ToBoolean(Appt.CustomFields["AppointmentConfirmationLetterSent"]))
                {
                    Status = "Letter: Created " + Strings.Format(Appt.CustomFields["AppointmentConfirmationLetterDate"], "dd/MM/yy");

                }
                else
                {
                    Status = "Letter: Required";
                }
            }
            else
            {
                Status = string.Empty;
            }

            return Status;
        }

        /// <summary>
        /// Phone reminder status: completed or required when the phone flag is set, otherwise an
        /// empty string.
        /// </summary>
        private string GetPhoneStatus(Appointment Appt)
        {

            string Status;
            if (Conversions.ToBoolean(Appt.CustomFields["AppointmentPhoneReminder"]))
            {

                if (Conversions.ToBoolean(Appt.CustomFields["AppointmentPhoneReminderSent"]))
                {
                    Status = "Phone: Call completed";

                }
                else
                {
                    Status = "Phone: Call Required";
                }
            }
            else
            {
                Status = string.Empty;
            }

            return Status;
        }

        /// <summary>
        /// Has only one flag, so the result is "Has arrived" or an empty string.
        /// </summary>
        private string GetHasArrivedStatus(Appointment Appt)
        {

            string Status;
            if (Conversions.ToBoolean(Appt.CustomFields["ClientHasArrived"]))
            {
                Status = "Has arrived";
            }
            else
            {
                Status = string.Empty;
            }

            return Status;
        }


        /// <summary>
        /// Practitioner list used as scheduler resources.
        /// </summary>
        private DevExpress.Xpo.XPView _practitioners;
        public DevExpress.Xpo.XPView Practitioners
        {
            get
            {
                return _practitioners;
            }

            // Binds the same view to both the appointment storage and the available-hours storage,
            // so both see one set of practitioner resources. The update and layout are suspended
            // so the scheduler refreshes once after both bindings change.
            set
            {
                _practitioners = value;
                schAppointments.SuspendLayout();
                SchedulerBeginUpdate();
                SchedulerStorage1.Resources.DataSource = _practitioners;
                SchedulerStorage1.Resources.DataMember = string.Empty;

                AvailableHoursSchedulerStorage.Resources.DataSource = _practitioners;
                AvailableHoursSchedulerStorage.Resources.DataMember = string.Empty;

                SchedulerEndUpdate();
                schAppointments.ResumeLayout();
            }



        }

        /// <summary>
        /// Users list behind the repoCCBEUsers editor; its value is UserID and its display text is
        /// UserFirstLastName.
        /// </summary>
        private DevExpress.Xpo.XPCollection<vellaLix.Data.Users> _userList;
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Users> UserList
        {
            get
            {
                return _userList;
            }
            set
            {
                _userList = value;

                repoCCBEUsers.DataSource = _userList;
                repoCCBEUsers.ValueMember = "UserID";
                repoCCBEUsers.DisplayMember = "UserFirstLastName";
            }
        }

        /// <summary>
        /// Saves appointments through the presenter first, then, only when RunSync is true, starts
        /// a sync of the Appointments scope group on the main form.
        /// </summary>
        private void UpdateAppointments(bool RunSync)
        {
            presenter.UpdateAppointments();
            if (RunSync)
            {
                ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Appointments);
            }
        }


        /// <summary>
        /// Collects appointments from SelectedDate up to one day later into the apptList field and
        /// filters them in place. When the current role counts as a practitioner, only appointments
        /// whose ResourceId equals the user's ID are kept. Appointments with AppointmentTypeID 2
        /// are then removed. Both loops run backwards so a removal never shifts an item that has
        /// not yet been checked. Example: with Count 3, removing index 2 leaves indices 1 and 0
        /// unchanged.
        /// </summary>
        private AppointmentBaseCollection LoadQuickViewCalendarForSelectedDate(DateTime SelectedDate)
        {
            apptList = SchedulerStorage1.GetAppointments(SelectedDate, DateAndTime.DateAdd(DateInterval.Day, 1d, SelectedDate), true);

            apptList.BeginUpdate();
            if (My.MyApplication.CurrentUserRole.IncludeInPractitionerList)
            {
                int currentUserID = My.MyApplication.CurrentUser.UserID;
                for (int i = apptList.Count - 1; i >= 0; i += -1)
                {
                    // ResourceId must convert to an integer; a non-numeric value throws here.
                    if (Conversions.ToInteger(apptList[i].ResourceId) != currentUserID)
                        apptList.Remove(apptList[i]);
                }
            }
            for (int i = apptList.Count - 1; i >= 0; i += -1)
            {
                if (Conversions.ToInteger(apptList[i].CustomFields["AppointmentTypeID"]) == 2)
                    apptList.Remove(apptList[i]);
            }
            apptList.EndUpdate();
            return apptList;
        }

        /// <summary>
        /// Converts the mouse position to grid coordinates and edits only when the hit is on a row
        /// or row cell, so double-clicks on headers or empty space are ignored.
        /// </summary>
        private void gvNotepad_DoubleClick(object sender, EventArgs e)
        {
            GridHitInfo HitInfo;

            Point pt = ((GridControl)gvNotepad.GridControl).PointToClient(Control.MousePosition);
            HitInfo = gvNotepad.CalcHitInfo(pt);

            if (HitInfo.InRow | HitInfo.InRowCell)
            {
                NoteEdit();
            }
        }

        /// <summary>
        /// Opens the note editor for the focused row's NoteGUID; with no focused row the value is
        /// null and Guid.Empty is passed. Notes updates are suspended while the dialog is open. On
        /// OK the presenter saves the notes and the grid is reloaded before the flag is cleared.
        /// </summary>
        private void NoteEdit()
        {
            object val = gvNotepad.GetFocusedRowCellValue(colNoteGUID);
            Guid id = val is null ? default : (Guid)val;

            using (var frm = new NewNoteView(id, false))
            {
                SuspendNotesUpdate = true;


                if (frm.ShowDialog() == DialogResult.OK)
                {


                    presenter.UpdateNotes();
                    LoadNotes();


                }
            }

            SuspendNotesUpdate = false;
        }



        /// <summary>
        /// Presets the author ID and creation time on each new note row.
        /// </summary>
        private void Notes_CreateNew(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            gvNotepad.SetFocusedRowCellValue(colUserID, My.MyApplication.CurrentUser.UserID);
            gvNotepad.SetFocusedRowCellValue(colNoteCreated, DateTime.Now);

        }

        /// <summary>
        /// The getter returns the presenter's list rather than the bound one. The setter rebinds
        /// the binding source with binding suspended so the grid does not refresh while the source
        /// changes.
        /// </summary>
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Notes> NotesList
        {
            get
            {
                return presenter.NotesList;
            }
            set
            {
                NotesBindingSource.SuspendBinding();
                NotesBindingSource.DataSource = value;
                NotesBindingSource.ResumeBinding();

            }
        }

        /// <summary>
        /// Binds one task collection to two grids. Client tasks have a Client, and My tasks have
        /// none. Both are filtered to tasks whose comma-separated UserIDs contain UserID. Example:
        /// for "3, 7, 12", user 7 matches ' 7,', user 3 matches StartsWith '3,', user 12 matches
        /// EndsWith ', 12', and "7" alone matches by equality. The filter panel and filter editor
        /// are hidden, so users cannot change these filters.
        /// </summary>
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Task> TaskList
        {
            get
            {
                return presenter.TaskList;
            }
            set
            {

                // Text shown for tasks whose due date is null.
                repoDate.NullText = "Due Date not set";

                grdClientTasks.DataSource = value;
                var gv = gvClientTasks;
                gv.ActiveFilterString = string.Format("[Client] Is Not Null And ([UserIDs] = '{0}' Or Contains([UserIDs], ' {0},') Or StartsWith([UserIDs], '{0},') Or EndsWith([UserIDs], ', {0}'))", UserID);
                gv.ActiveFilterEnabled = true;
                gv.OptionsFilter.AllowFilterEditor = false;
                gv.OptionsView.ShowAutoFilterRow = false;
                gv.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never;


                grdMyTasks.DataSource = value;
                var gv2 = gvMyTasks;
                gv2.ActiveFilterString = string.Format("[Client] Is Null And ([UserIDs] = '{0}' Or Contains([UserIDs], ' {0},') Or StartsWith([UserIDs], '{0},') Or EndsWith([UserIDs], ', {0}'))", UserID);
                gv2.ActiveFilterEnabled = true;
                gv2.OptionsFilter.AllowFilterEditor = false;
                gv2.OptionsView.ShowAutoFilterRow = false;
                gv2.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never;


            }
        }

        /// <summary>
        /// Binds incoming SMS tasks and refreshes the message counts and dock icon.
        /// </summary>
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Task> IncomingSMSList
        {
            get
            {
                return presenter.IncomingSMSList;
            }
            set
            {

                grdIncomingSMS.DataSource = value;
                grdIncomingSMS.DataMember = string.Empty;

                SetMessageCount();
            }


        }

        /// <summary>
        /// Binds secure messages and refreshes the message counts and dock icon.
        /// </summary>
        public List<SecureMessageDetails> IncomingSecureMessageList
        {
            get
            {
                return presenter.IncomingSecureMessageList;
            }
            set
            {

                grdSecureMessages.DataSource = value;
                grdSecureMessages.DataMember = string.Empty;

                SetMessageCount();
            }


        }
        /// <summary>
        /// Adds up SMS and secure message counts, writing each into its panel title, through the
        /// getters, which read the presenter's lists. The dock icon is chosen from the total: 0
        /// uses ImageCollection1[0], 1 to 9 uses ImagesRedNumeric[total − 1] (4 gives index 3), and
        /// 10 or more uses index 9.
        /// </summary>
        private void SetMessageCount()
        {
            int MessageCount = 0;

            if (!Information.IsNothing(IncomingSMSList))
            {
                MessageCount += ((DevExpress.Xpo.XPBaseCollection)IncomingSMSList).Count;
                SplitContainerControl2.Panel1.Text = "SMS Messages - (" + Conversions.ToString(((DevExpress.Xpo.XPBaseCollection)IncomingSMSList).Count) + ")";
            }

            if (!Information.IsNothing(IncomingSecureMessageList))
            {
                MessageCount += IncomingSecureMessageList.Count;
                SplitContainerControl3.Panel2.Text = "Secure Messages - (" + Conversions.ToString(IncomingSecureMessageList.Count) + ")";
            }

            switch (MessageCount)
            {
                case 0:
                    {
                        dockPanelIncomingMessages.Image = ImageCollection1.Images[0];
                        break;
                    }

                case var @case when @case < 10:
                    {
                        dockPanelIncomingMessages.Image = ImagesRedNumeric.Images[MessageCount - 1];
                        break;
                    }

                default:
                    {
                        dockPanelIncomingMessages.Image = ImagesRedNumeric.Images[9];
                        break;
                    }
            }

            DockManager1.ForceInitialize();
        }



        /// <summary>
        /// Binds online bookings to their grid with no data member.
        /// </summary>
        public DevExpress.Xpo.XPCollection<vellaLix.Data.OnlineBooking> OnlineBookingList
        {
            get
            {
                return presenter.OnlineBookingList;
            }
            set
            {
                grdOnlineBookings.DataSource = value;
                grdOnlineBookings.DataMember = string.Empty;
            }
        }



        /// <summary>
        /// The Delete key on the notes grid goes through the same confirmation as DeleteNote.
        /// </summary>
        private void gvNotepad_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                DeleteNote();
            }
        }

        /// <summary>
        /// Asks for confirmation, then deletes the focused note by its GUID through the presenter,
        /// or Guid.Empty when no row is focused. Unlike NoteEdit it does not reload the notes.
        /// SuspendNotesUpdate stays raised from before the prompt until after the delete.
        /// </summary>
        private void DeleteNote()
        {
            SuspendNotesUpdate = true;


            DialogResult result = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
            switch (result)
            {
                case DialogResult.OK:
                    {
                        object val = gvNotepad.GetFocusedRowCellValue(colNoteGUID);
                        Guid id = val is null ? default : (Guid)val;

                        presenter.DeleteNote(id);


                        break;
                    }

                case DialogResult.Cancel:
                    {
                        break;
                    }
            }

            SuspendNotesUpdate = false;
        }
    }


}
