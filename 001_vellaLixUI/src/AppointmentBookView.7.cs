/*
 * Handles the appointment book form's secondary interactions: the task grids, incoming SMS
 * replies, online booking lookups, scheduler reminders and holiday headers, e-mailing a
 * practitioner's daily appointment list, SMS confirmations and a folder watcher for incoming
 * secure messages. Most handlers read the focused grid row or scheduler event data and hand the
 * work to `presenter` or `presenterReminders`, then refresh the view. Several fields are shared
 * across handlers: `resultList` links the e-mail worker's completion to the alert click,
 * `lastRowHandle`/`lastColumn`/`ttInfo` cache tooltip state, and `_apptDayPrint*` values must be
 * set before the daily list can be e-mailed. Layout-upgrade handlers rewind and replay stored
 * default layout streams.
 */
using MPSync;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Card;
using vellaLix.MPPresenter;
using vellaLix.Data;
using vellaLix.UI.My;
using DevExpress.XtraScheduler;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using DevExpress.XtraEditors.Controls;
using DevExpress.Utils;
using System.IO;
using MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger;
using MYOB.AccountRight.SDK.Contracts.Version2.Sale;
using vellaLix.UI.Enums;
using MYOB.AccountRight.SDK.Contracts.Version2.Contact;
using vellaLix.Dialogs;
using vellaLix.UI.Candelis;
using DevExpress.Xpo;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.Schedule;
using DevExpress.Data.Filtering;
using Mindscape.Raygun4Net;
using DevExpress.XtraEditors;
using DevExpress.Dashboard.Model;
using vellaLix.WPF.Communications.Dialogs;
using Microsoft.VisualBasic;

namespace vellaLix.UI
{
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule
    {
        #region "Constructors"

        /// <summary>
        /// Runs when the e-mail background worker finishes. It expects
        /// `IsEmailNotificationSuccessfullySent` as pipe-separated parts (status|message|details).
        /// For example "FAILED|Server refused|..." gives status FAILED, so the alert shows the
        /// error image with "Server refused" as its text. A null or empty result shows nothing.
        /// </summary>
        void _bgwSendEmailNotification_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if ((!((IsEmailNotificationSuccessfullySent) == (null))))
            {
                if ((IsEmailNotificationSuccessfullySent != ""))
                {
                    System.Drawing.Bitmap _myImage = My.Resources.Resources.bpa32;
                    // The split parts are kept in the shared `resultList` field because
                    // `EmailNotification_AlertClick` reads them later. That handler needs at least
                    // three parts.
                    resultList = IsEmailNotificationSuccessfullySent.Split(Convert.ToChar("|"));

                    // The status is upper-cased, so "failed" and "Failed" both select the error
                    // image. Any other status keeps the default image.
                    string _resultStatus = resultList[0].ToUpper();
                    switch (_resultStatus)
                    {
                        case "FAILED":
                        case "ERROR":
                            _myImage = My.Resources.Resources.data_error;
                            break;
                        default:
                            break;
                    }

                    // The message part is passed twice, as both the alert's text and its
                    // hot-tracked text.
                    SendEmailAlertControl.Show(this.FindForm(), string.Format("E-mail Notifier ({0})", resultList[0].ToUpper()), resultList[1], resultList[1], _myImage);
                    // Pumps pending messages so the alert can paint before the handler returns.
                    Application.DoEvents();
                    _bgwSendEmailNotification = null;
                }
            }
        }

        /// <summary>
        /// Shows the message (part 1) and details (part 2) from the last e-mail result in a dialog.
        /// It relies on `resultList` having been filled by the completion handler with at least
        /// three parts.
        /// </summary>
        private void EmailNotification_AlertClick(Object sender, DevExpress.XtraBars.Alerter.AlertClickEventArgs e)
        {
            DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("{0}\r\n\r\n\r\nDetails:\r\n\r\n{1}"
                                                                            , resultList[1]
                                                                            , resultList[2]
                                                                            ), string.Format("E-mail Notifier ({0})", resultList[0].ToUpper()), MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        #endregion

        #region "Events and Delegates"

        /// <summary>
        /// Plain wrapper over `_ViewAllClients`. No side effects run on set.
        /// </summary>
        public bool ViewAllClients
        {
            get { return _ViewAllClients; }
            set { _ViewAllClients = value; }
        }

        /// <summary>
        /// Delegates the invoiced check entirely to the presenter.
        /// </summary>
        public bool IsAppointmentInvoiced(Appointments apptmnt)
        {
            return presenter.IsAppointmentInvoiced(apptmnt);
        }

        #endregion

        #region "Tasks Tab"

        /// <summary>
        /// Opens a blank task form. The presenter refreshes the task lists only if the user
        /// confirms it with OK.
        /// </summary>
        private void btnTaskNew_Click(System.Object sender, System.EventArgs e)
        {
            NewTaskView frmNewTask = new NewTaskView();
            CreateEditTasks(frmNewTask);
        }

        /// <summary>
        /// Builds a task form for the focused row's TaskGUID. With no focused row, the value is
        /// null and `Guid.Empty` is passed, which leaves interpretation to `NewTaskView`.
        /// </summary>
        private NewTaskView GetSelectedTask(GridView gv)
        {
            object taskGuid = gv.GetFocusedRowCellValue("TaskGUID");
            return new NewTaskView(taskGuid == null ? Guid.Empty : (Guid)taskGuid);
        }

        private void ProcessTask(GridView gv)
        {
            NewTaskView frmNewTask = GetSelectedTask(gv);
            CreateEditTasks(frmNewTask);
        }

        /// <summary>
        /// Shared by new and edit paths. The form is modal, and `presenter.UpdateTasks` reloads
        /// task data only when the dialog returns OK, so a cancelled edit triggers no reload.
        /// </summary>
        private void CreateEditTasks(NewTaskView frmNewTask)
        {
            frmNewTask.StartPosition = FormStartPosition.CenterScreen;
            if ((frmNewTask.ShowDialog() == DialogResult.OK))
            {
                presenter.UpdateTasks();
            }
        }

        private void gvTasks_DoubleClick(object sender, EventArgs e)
        {
            GridView _gv = (GridView)(sender);
            GridHitInfo _info;
            // The event gives no coordinates, so the current screen mouse position is converted to
            // grid client coordinates for hit-testing.
            System.Drawing.Point pt = _gv.GridControl.PointToClient(Control.MousePosition);
            _info = _gv.CalcHitInfo(pt);

            // Only double-clicks on a row or cell open a task. Double-clicks on headers, the group
            // panel or empty space are ignored.
            if ((_info.InRow || _info.InRowCell))
            {
                ProcessTask(_gv);
            }
        }

        #endregion

        /// <summary>
        /// Supplies cell tooltips for the two task grids. Both branches show the display text of
        /// `colMessage` for the row under the mouse, whichever column is hovered.
        /// </summary>
        private void ToolTipController1_GetActiveObjectInfo(object sender, DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs e)
        {
            // Is Open Dropdown in place?
            if (StateSvc.IsPopupMenuOpened)
            {
                // Clearing `e.Info` suppresses any tooltip while a popup menu is open.
                e.Info = null;
                return;
            }

            // ignore if event already handled by builtin tooltip
            if ((e.Info == null))
            {
                // -- Clients Tasks -- //
                if ((e.SelectedControl == grdClientTasks))
                {
                    // `ttInfo` is reset on every call. If the mouse is still over the cell cached
                    // in `lastRowHandle`/`lastColumn`, it stays null and `e.Info` is left
                    // unchanged.
                    ttInfo = null;
                    GridView view = grdClientTasks.FocusedView as GridView;
                    GridHitInfo hi = view.CalcHitInfo(e.ControlMousePosition);
                    if (hi.InRowCell)
                    {
                        // Uses non-short-circuit `|`, so both comparisons are evaluated. A new
                        // tooltip is built only when the row or the column differs from the cached
                        // one.
                        if (hi.RowHandle != lastRowHandle | hi.Column != lastColumn)
                        {
                            lastRowHandle = hi.RowHandle;
                            lastColumn = hi.Column;

                            // use row and column handle to pass information about object the tooltip applied for into ToolTipController.GetActiveObjectInfo event 
                            string newsletter = view.GetRowCellDisplayText(hi.RowHandle, colMessage);
                            // The id, such as "3 - colMessage", uniquely names the cell. This lets
                            // the tooltip controller tell when the hovered object has changed.
                            string id = string.Format("{0} - {1}", hi.RowHandle, hi.Column.Name);
                            ttInfo = new DevExpress.Utils.ToolTipControlInfo(id, newsletter);
                        }
                    }
                    if ((ttInfo != null))
                    {
                        e.Info = ttInfo;
                    }
                }
                // MY TASKS
                else
                {
                    // Same logic as the client-task branch, applied to the My Tasks grid. It
                    // shares the same `lastRowHandle`/`lastColumn` cache.
                    if ((e.SelectedControl == grdMyTasks))
                    {
                        ttInfo = null;
                        GridView view = grdMyTasks.FocusedView as GridView;
                        GridHitInfo hi = view.CalcHitInfo(e.ControlMousePosition);
                        if (hi.InRowCell)
                        {
                            if (hi.RowHandle != lastRowHandle | hi.Column != lastColumn)
                            {
                                lastRowHandle = hi.RowHandle;
                                lastColumn = hi.Column;

                                // use row and column handle to pass information about object the tooltip applied for into ToolTipController.GetActiveObjectInfo event 
                                string newsletter = view.GetRowCellDisplayText(hi.RowHandle, colMessage);
                                string id = string.Format("{0} - {1}", hi.RowHandle, hi.Column.Name);
                                ttInfo = new DevExpress.Utils.ToolTipControlInfo(id, newsletter);
                            }
                        }
                        if ((ttInfo != null))
                        {
                            e.Info = ttInfo;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Delete button in the task grids. Anything but OK in the confirmation cancels.
        /// </summary>
        private void repobtnDelete_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            if (DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) != DialogResult.OK)
                return;
            else
            {
                // An in-place button editor's parent is the grid control hosting it. The parent's
                // name tells which task grid was clicked, and other grids are ignored.
                string _name = ((ButtonEdit)sender).Parent.Name;
                if ((_name == grdClientTasks.Name) || (_name == grdMyTasks.Name))
                {
                    // Reads TaskGUID from the focused row of that grid's default view. A null
                    // value is passed to the presenter as `Guid.Empty`.
                    object taskGuid = ((GridView)(((GridControl)((ButtonEdit)sender).Parent).DefaultView)).GetFocusedRowCellValue("TaskGUID");
                    presenter.DeleteTask(taskGuid == null ? Guid.Empty : (Guid)taskGuid);
                }
            }
        }

        /// <summary>
        /// Open button in the task grids. It routes by the parent grid name, as the delete button
        /// does, and then follows the same edit path as a double-click.
        /// </summary>
        private void repobtnOpen_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            string _name = ((ButtonEdit)sender).Parent.Name;
            if ((_name == grdClientTasks.Name) || (_name == grdMyTasks.Name))
            {
                ProcessTask((GridView)(((GridControl)((ButtonEdit)sender).Parent).DefaultView));
            }
        }

        #region "SMS Incoming Messages"

        private void mnuIncomingSMS_ItemClicked(object sender, ToolStripItemClickedEventArgs e)
        {
            ProcessIncomingSMS();
        }

        /// <summary>
        /// Shared by the context-menu item and the Completed button. Nothing changes unless the
        /// user answers Yes.
        /// </summary>
        private void ProcessIncomingSMS()
        {
            //incoming
            if (DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to mark this Reply Message 'Completed'?", "Confirm Action", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                // The focused row object is cast to `Data.Task`, and its `Completed` flag is set
                // in memory. `UpdateIncomingSMS` then has the presenter act on the change.
                Data.Task _Task = (Data.Task)gvIncomingSMS.GetRow(gvIncomingSMS.FocusedRowHandle);
                _Task.Completed = true;
                presenter.UpdateIncomingSMS();
            }
        }

        #endregion

        /// <summary>
        /// Allows the context menu only when the right-click hits a data row. This ensures
        /// `ProcessIncomingSMS` always has a focused row to work on.
        /// </summary>
        private void gvIncomingSMS_PopupMenuShowing(object sender, DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs e)
        {
            //if mouse clicked in a Data Record
            if (e.HitInfo.InRow)
            {
                e.Allow = true;
            }
            else
            {
                e.Allow = false;
            }
        }

        private void repobtnCompleted_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            ProcessIncomingSMS();
        }

        /// <summary>
        /// Raised when a stored dock layout's version differs. The saved default stream is rewound
        /// to position 0 first, because an earlier read leaves it at its end and the restore would
        /// then read nothing.
        /// </summary>
        private void DockManager1_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            _defaultLayout.Position = 0;
            DockManager1.RestoreLayoutFromStream(_defaultLayout);
        }

        /// <summary>
        /// Locates the focused online booking in the scheduler. Rows with status ID 2 use the
        /// overload taking the fixed GUID shown. All other rows use the overload taking location,
        /// practitioner and time.
        /// </summary>
        private void btnProcess_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            // `Equals(2)` on the boxed cell value matches only a boxed `Int32` equal to 2.
            if (gvOnlineBookings.GetFocusedRowCellValue(colOnlineBookingStatusID).Equals(2))
            {
                FindSelectedAppointment(new Guid("99999999-9999-9999-9999-999999999999"), Convert.ToDateTime(gvOnlineBookings.GetFocusedRowCellValue(colAppointmentTime)), false, true);
            }
            else
            {
                FindSelectedAppointment(Convert.ToInt32(gvOnlineBookings.GetFocusedRowCellValue(colLocationID)), Convert.ToInt32(gvOnlineBookings.GetFocusedRowCellValue(colPractitionerID1)), Convert.ToDateTime(gvOnlineBookings.GetFocusedRowCellValue(colAppointmentTime)), false, true);
            }
        }

        /// <summary>
        /// Replaces the built-in reminders form with the custom one, limited to reminders for the
        /// current user.
        /// </summary>
        private void schAppointments_RemindersFormShowing(object sender, DevExpress.XtraScheduler.RemindersFormEventArgs e)
        {
            // Iterates backwards so `RemoveAt` does not shift the indices still to be visited.
            // Reminders with no resource, or a resource other than the current user's ID, are
            // dropped.
            for (int i = e.AlertNotifications.Count - 1; i >= 0; i--)
            {
                if ((e.AlertNotifications[i].ActualAppointment.ResourceId == DevExpress.XtraScheduler.ResourceEmpty.Id) ||
                    (Convert.ToInt32(e.AlertNotifications[i].ActualAppointment.ResourceId) != My.MyApplication.CurrentUser.UserID))
                {
                    e.AlertNotifications.RemoveAt(i);
                }
            }

            // The `AppointmentChanging` handler is attached each time this event runs, before the
            // empty check.
            SchedulerStorage1.AppointmentChanging += new DevExpress.XtraScheduler.PersistentObjectCancelEventHandler(SchedulerStorage1_AppointmentChanging);

            if (e.AlertNotifications.Count <= 0)
            {
                // With no reminders left, setting `Handled` stops the scheduler from showing its
                // default form.
                e.Handled = true;
            }
            else
            {
                // The custom form receives the filtered notifications. `Handled` is set afterwards
                // so the default form is not shown as well.
                ApptReminderFrm = new AppointmentRemindersView((DevExpress.XtraScheduler.SchedulerControl)(sender));
                ApptReminderFrm.TopMost = true;
                DevExpress.XtraScheduler.ReminderEventArgs eArgs = new DevExpress.XtraScheduler.ReminderEventArgs(e.AlertNotifications);
                ApptReminderFrm.FormClosed += new FormClosedEventHandler(ApptReminderFrm_FormClosed);
                ApptReminderFrm.OnReminderAlert(eArgs);
                e.Handled = true;
            }
        }

        /// <summary>
        /// Renames a day header to "HolidayName, date" when its date matches a holiday in the
        /// scheduler's work days.
        /// </summary>
        private void schAppointments_CustomDrawDayHeader(object sender, DevExpress.XtraScheduler.CustomDrawObjectEventArgs e)
        {
            SchedulerHeader header = e.ObjectInfo as SchedulerHeader;
            if (header != null)
            {
                DevExpress.Schedule.Holiday holiday = FindHoliday2(header.Interval.Start.Date);
                if (holiday != null)
                {
                    header.Caption = string.Format("{0}, {1}", holiday.DisplayName, holiday.Date.ToShortDateString());
                }
            }
        }

        bool FindHoliday(DateTime date)
        {
            return schAppointments.WorkDays.IsHoliday(date);
        }

        /// <summary>
        /// Linear scan of the work-day collection for a `Holiday` whose `Date` equals the argument
        /// exactly. Callers pass `.Date`, so a holiday date carrying a time of day would not match.
        /// </summary>
        Holiday FindHoliday2(DateTime date)
        {
            foreach (WorkDay day in schAppointments.WorkDays)
            {
                Holiday holiday = day as Holiday;
                if (holiday != null && holiday.Date == date) return holiday;
            }
            return null;
        }

        /// <summary>
        /// Renders the daily appointment report for the selected date and practitioner to a temp
        /// PDF and e-mails it to the practitioner. It returns silently if no date is set or the
        /// practitioner ID is 0.
        /// </summary>
        private void mnuItmEmailDailyApptList_Click(object sender, EventArgs e)
        {
            try
            {
                if (_apptDayPrintSelectedDate == null || _apptDayPrintPractitionerid == 0) { return; }

                ApptBook_DailyReport _Report = new ApptBook_DailyReport(Convert.ToDateTime(Strings.Format(_apptDayPrintSelectedDate, "yyyy-MM-dd")), _apptDayPrintPractitionerid, _apptDayPractitionerName, SchedulerStorage1);
                // A per-user layout at UserFiles\<UserID>\ApptBook_DailyReport.repx overrides the
                // report's built-in layout when it exists.
                string reportStoragePath = Path.Combine(string.Format("{0}\\{1}", MPS.UserFiles, My.MyApplication.CurrentUser.UserID), "ApptBook_DailyReport.repx");

                if ((My.MyProject.Computer.FileSystem.FileExists(reportStoragePath) == true))
                {
                    _Report.LoadLayout(reportStoragePath);
                }

                // Parameters are set after `LoadLayout`, so a loaded layout cannot overwrite these
                // values.
                _Report.Parameters["AppointmentDate"].Value = Strings.Format(_apptDayPrintSelectedDate, "yyyy-MM-dd");
                _Report.Parameters["PractitionerID"].Value = _apptDayPrintPractitionerid;
                _Report.Parameters["PractitionerName"].Value = _apptDayPractitionerName;
                _Report.CreateDocument();
                // The temp file is named Appointments_ plus a timestamp. "hh" is the 12-hour
                // clock, so 14:05:09 on a given day yields ...020509.pdf.
                var outputFilePath = My.MyProject.Computer.FileSystem.SpecialDirectories.Temp + string.Format(@"\Appointments_{1}{0}", ".pdf", Strings.Format(DateAndTime.Now, "yyyyMMddhhmmss"));
                _Report.ExportToPdf(outputFilePath);

                List<string> _Attachments = new List<string>();
                _Attachments.Add(outputFilePath);

                // `GetPractitionerEmailAddress` queries the database on each call, and it runs
                // again for the send below. An empty list stops the send with a warning.
                if (GetPractitionerEmailAddress().Count == 0)
                {
                   DevExpress.XtraEditors.XtraMessageBox.Show("No email address found for Practitioner", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                   return; 
                }

                if (new uEmail(My.MyApplication.MPS).SendEmailEx(GetPractitionerEmailAddress()
                                                                            , string.Format("Appointments for {0} attached{1}Generated: {2}", Strings.Format(_apptDayPrintSelectedDate, "yyyy-MM-dd"), "\r\n", DateTime.Now.ToShortTimeString())
                                                                            , uEmail.EmailMessageType.PLAINTEXT
                                                                            , _Attachments
                                                                            , true
                                                                            , false
                                                                            , "Appointment List: " + Strings.Format(_apptDayPrintSelectedDate, "yyyy-MM-dd")
                                                                            ) == true)
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("Message Sent Successfully", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                else
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("Message Failed", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
            }
            catch (Exception ex)
            {
                // Any exception, including a failed report export or a missing practitioner
                // record, ends here. The user sees "Message Failed" and the exception is reported.
                DevExpress.XtraEditors.XtraMessageBox.Show("Message Failed", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information);
                My.MyProject.Application.ReportException(ex);
            }
        }

        /// <summary>
        /// Returns zero or one address for `_apptDayPrintPractitionerid`, loaded through a fresh
        /// XPO session that is disposed afterwards.
        /// </summary>
        private List<string> GetPractitionerEmailAddress()
        {
            List<string> emailAddresses = new List<string>();

            using (Session unitOfWork = new Session(XpoDefault.DataLayer))
            {
                // `FindObject` returns null when no user has that ID. The property access on the
                // next line would then throw to the caller's catch.
                Notification_Practitioner = unitOfWork.FindObject<Users>(CriteriaOperator.Parse("[UserID] = ?", _apptDayPrintPractitionerid));
                if ((string.IsNullOrEmpty(Notification_Practitioner.UserEmailAddress) == false))
                {
                    emailAddresses.Add(Notification_Practitioner.UserEmailAddress);
                }
            }
            return emailAddresses;
        }

        /// <summary>
        /// Keeps the scheduler in Timeline or Week view when the date navigator would otherwise
        /// pick a different view type for the selected range. Other active views are left to the
        /// navigator.
        /// </summary>
        private void schAppointments_DateNavigatorQueryActiveViewType(object sender, DevExpress.XtraScheduler.DateNavigatorQueryActiveViewTypeEventArgs e)
        {
            if (_activeView == SchedulerViewType.Timeline || _activeView == SchedulerViewType.Week)
            {
                e.NewViewType = _activeView;
            }
        }

        /// <summary>
        /// Stores the chosen folder in `RemoteDocumentPath` only when the user confirms. A
        /// cancelled dialog leaves the setting unchanged.
        /// </summary>
        private void SetNetworkSaveLocation()
        {
            FolderBrowserDialog folderBrowserDialog = new FolderBrowserDialog();

            folderBrowserDialog.Description = "Please select or enter the Network location to store your Client documents...";

            if (folderBrowserDialog.ShowDialog() == DialogResult.OK)
            {
                My.MyApplication.MPS.RemoteDocumentPath = folderBrowserDialog.SelectedPath;
            }

            folderBrowserDialog.Dispose();
        }

        /// <summary>
        /// Sends a confirmation SMS for the current client through `presenterReminders` after a
        /// Yes/No prompt. On success it reloads and refreshes the appointments, and on failure it
        /// shows the error text the call returned through `_Error`.
        /// </summary>
        private void mnuItmSendConfirmationSMS_Click(object sender, EventArgs e)
        {
            try
            {
                if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Send SMS Confirmation to {0}?", ClientFirstLastName), "SMS Confirmation Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    Cursor = Cursors.WaitCursor;

                    var _Error = string.Empty;
                    if (presenterReminders.SendAppointmentSMS(My.MyApplication.MPS, vellaLix.MPPresenter.ApplicationEnums.ReminderType.ConfirmationMessage, ref _Error) == true)
                    {
                        DevExpress.XtraEditors.XtraMessageBox.Show("SMS successfully sent", "SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information);
                        ReloadAppointments();
                        ManualUpdateAppointments(true);
                    }
                    else
                    {
                        DevExpress.XtraEditors.XtraMessageBox.Show(_Error, "SMS failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    }
                }
            }
            catch (Exception ex)
            {
                string _Ex = ex.Message;
                // Rewrites DBNull read errors into a hint. "Cannot get value Mobile because it is
                // DBNull" becomes "Please verify that the field [Mobile] is not empty".
                if (ex.Message.ToLower().Contains("Cannot get value".ToLower()) & ex.Message.ToLower().Contains("because it is DBNull".ToLower()))
                {
                    _Ex = ex.Message.Replace("Cannot get value ", "Please verify that the field [").Replace(" because it is DBNull", "] is not empty");
                }

                DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Error sending SMS Reminder{0}{0}{1}", "\r\n", _Ex), "SMS send failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

            // Runs on every path, including No and exceptions. The cursor is restored and `Client`
            // is cleared.
            Cursor = Cursors.Default;
            Client = null;
        }

        /// <summary>
        /// Same rewind-then-restore pattern as the dock layout, applied to the scheduler's default
        /// layout.
        /// </summary>
        private void schAppointments_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            _defaultSchedulerLayout.Position = 0;
            schAppointments.RestoreLayoutFromStream(_defaultSchedulerLayout);
        }

        /// <summary>
        /// Rewinds and restores the default layout for the client tasks grid.
        /// </summary>
        private void gvClientTasks_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            _defaultClientTasksLayout.Position = 0;
            gvClientTasks.RestoreLayoutFromStream(_defaultClientTasksLayout);
        }

        /// <summary>
        /// Rewinds and restores the default layout for the My Tasks grid.
        /// </summary>
        private void gvMyTasks_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            _defaultMyTasksLayout.Position = 0;
            gvMyTasks.RestoreLayoutFromStream(_defaultMyTasksLayout);
        }

        public Client GetClient(Guid clientGuid)
        {
            return presenter.GetClient(clientGuid);
        }

        /// <summary>
        /// Dragging and resizing both set the shared `IsDragStarted` flag on their first event.
        /// Nothing in these handlers clears it.
        /// </summary>
        private void schAppointments_AppointmentDrag(object sender, AppointmentDragEventArgs e)
        {
            if (!IsDragStarted)
            {
                IsDragStarted = true;
            }
        }

        private void schAppointments_AppointmentResizing(object sender, AppointmentResizeEventArgs e)
        {
            if (!IsDragStarted)
            {
                IsDragStarted = true;
            }
        }

        private void schAppointments_SelectionChanged(object sender, EventArgs e)
        {
        }

        #region "Network Folder Watcher"

        /// <summary>
        /// Wraps the watcher field so that swapping watchers moves the event subscriptions with it.
        /// `Synchronized` locks the instance for the setter.
        /// </summary>
        System.IO.FileSystemWatcher ArgusFolderWatcher
        {
            get
            {
                return _ArgusFolderWatcher;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] //ensures thread safety
            set
            {
                // All four events route to one handler. Freshly created delegates can still
                // unsubscribe the earlier ones because delegate equality compares target and
                // method. The Renamed delegate binds because `RenamedEventArgs` derives from
                // `FileSystemEventArgs`.
                System.IO.FileSystemEventHandler createdEventHandler = new System.IO.FileSystemEventHandler(ArgusFolderWatcher_Created);
                System.IO.FileSystemEventHandler changedEventHandler = new System.IO.FileSystemEventHandler(ArgusFolderWatcher_Created);
                System.IO.FileSystemEventHandler deletedEventHandler = new System.IO.FileSystemEventHandler(ArgusFolderWatcher_Created);
                System.IO.RenamedEventHandler renamedEventHandler = new System.IO.RenamedEventHandler(ArgusFolderWatcher_Created);

                if ((_ArgusFolderWatcher != null))
                {
                    _ArgusFolderWatcher.Created -= createdEventHandler;
                    _ArgusFolderWatcher.Changed -= changedEventHandler;
                    _ArgusFolderWatcher.Deleted -= deletedEventHandler;
                    _ArgusFolderWatcher.Renamed -= renamedEventHandler;
                }

                _ArgusFolderWatcher = value;

                if ((_ArgusFolderWatcher != null))
                {
                    _ArgusFolderWatcher.Created += createdEventHandler;
                    _ArgusFolderWatcher.Changed += changedEventHandler;
                    _ArgusFolderWatcher.Deleted += deletedEventHandler;
                    _ArgusFolderWatcher.Renamed += renamedEventHandler;
                }
            }
        }

        /// <summary>
        /// Rebuilds the watcher. Setting null first detaches the old watcher's handlers. A new
        /// watcher is created only when at least one of the three MPS active flags is on and the
        /// incoming folder exists.
        /// </summary>
        public void LoadArgusFolderWatcher()
        {
            if (ArgusFolderWatcher != null)
            {
                ArgusFolderWatcher = null;
            }

            if (My.MyApplication.MPS.ArgusActive || My.MyApplication.MPS.VelviTiaActive || My.MyApplication.MPS.ReferralNetActive)
            {
                if (Directory.Exists(My.MyApplication.MPS.SecureMessagesIncomingFolder))
                {
                    ArgusFolderWatcher = new System.IO.FileSystemWatcher(My.MyApplication.MPS.SecureMessagesIncomingFolder);
                    ArgusFolderWatcher.EnableRaisingEvents = true;
                    ArgusFolderWatcher.IncludeSubdirectories = false;
                }
            }
        }

        /// <summary>
        /// Handles created, changed, deleted and renamed events alike. Paths containing "~" are
        /// skipped.
        /// </summary>
        private void ArgusFolderWatcher_Created(object sender, System.IO.FileSystemEventArgs e)
        {
            // do not load temporary (~) files
            if (!e.FullPath.Contains("~"))
            {
                try
                {
                    UpdateSecureMessagingIncomingCount svc = new UpdateSecureMessagingIncomingCount(SecureMessagingUpdate);
                    // Watcher events arrive on a worker thread, so the count refresh is marshalled
                    // to the UI thread with `Invoke`.
                    this.Invoke(svc);

                    // The balloon is shown only for newly created files, and only when
                    // secure-message notifications are enabled.
                    if ((e.ChangeType == WatcherChangeTypes.Created) && (MPS.SecureMessageNotifications == true))
                    {
                        NotifyIcon _mynNotify = new NotifyIcon();
                        _mynNotify.Icon = My.Resources.Resources.bpa;
                        _mynNotify.Visible = true;
                        // Each notification creates its own tray icon, and the balloon stays up
                        // for at most 60000 ms.
                        _mynNotify.ShowBalloonTip(60000, "Bp Allied", string.Format("New Secure Message received{0}{1}", "\r\n", e.Name), ToolTipIcon.Info);
                    }
                }
                catch (System.InvalidOperationException) { }
            }
        }

        private void SecureMessagingUpdate()
        {
            presenter.GetIncomingSecureMessages();
        }

        /// <summary>
        /// Opens the focused secure message according to its file extension.
        /// </summary>
        private void btnOpenSecureMessage_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            string _filePath = gvSecureMessages.GetFocusedRowCellValue(colFilePath).ToString();
            string ex = My.MyProject.Computer.FileSystem.GetFileInfo(_filePath).Extension;
            // The extension comparison is case-sensitive. ".PDF" or any unlisted extension matches
            // no case, and nothing opens.
            switch (ex)
            {
                case ".doc":
                case ".docx":
                case ".txt":
                case ".rtf":
                    My.MyProject.Forms.MainForm.LoadLetter(_filePath);
                    break;
                case ".pdf":
                    My.MyProject.Forms.MainForm.LoadPDF(_filePath);
                    break;
                // HL7 files open in an MDI child viewer of the main form. Letters and PDFs go
                // through the main form's own loaders.
                case ".hl7":
                    // load HL7 viewer
                    MPHL7.HL7Viewer _HL7 = new MPHL7.HL7Viewer(_filePath);
                    _HL7.MdiParent = My.MyProject.Forms.MainForm;
                    _HL7.Show();
                    break;
            }
        }

        #endregion

        /// <summary>
        /// Exposes the application-wide settings object.
        /// </summary>
        public MPSettings MPS
        {
            get
            {
                return My.MyApplication.MPS;
            }
        }

        /// <summary>
        /// Both explicit interface implementations forward to the public property, so the class and
        /// both interfaces see the same settings object.
        /// </summary>
        MPSettings IAppointmentBook.MPS
        {
            get
            {
                return MPS;
            }
        }

        MPSettings IAppointmentsReminders.MPS
        {
            get
            {
                return MPS;
            }
        }
    }
}
