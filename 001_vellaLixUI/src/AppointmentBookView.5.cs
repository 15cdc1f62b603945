/*
 * Loads scheduler appointments as the visible date range grows, and paints cancelled and
 * externally selected appointments differently. It finds and opens a given appointment, exports to
 * Outlook, edits the waiting-list grid, and supplies practitioner working hours and conflict rules
 * to the scheduler. Fetching is driven by CurrentInterval, which the fetch handler reads, and by
 * OldInterval, which it writes. FindSelectedAppointment stores its search keys in the tmp fields
 * before calling Find, because the FindAppointmentA and FindAppointmentB predicates read those
 * fields. AppointmentSelectedFromOutside is a one-shot flag: the background painter consumes it to
 * outline the first selected appointment once.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Windows.Forms;
using vellaLix.MPPresenter;
using vellaLix.UI.My;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraEditors;
using DevExpress.Xpo;
using DevExpress.XtraReports.UI;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.XtraScheduler.Services;
using DevExpress.XtraScheduler.UI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace vellaLix.UI
{
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IAppointmentBook, vellaLix.MPPresenter.IAppointmentsReminders, vellaLix.MPPresenter.IPractitionerSchedule
    {
        /// <summary>
        /// Runs when the scheduler asks for appointments in a time interval, and reloads only when
        /// the requested range reaches outside the range already held.
        /// </summary>
        private void SchedulerStorage1_FetchAppointments(object sender, DevExpress.XtraScheduler.TimeIntervalEventArgs e)
        {
            bool blnRefreshData;
            DateTime dtStart;
            DateTime dtEnd;
            // Uses the non-short-circuit &, so every condition is evaluated; intervals starting in
            // year 1 or year 1900 are ignored.
            if (presenter != null & e.Interval.Start.Year != 1900 & e.Interval.Start.Year != 1)
            {
                blnRefreshData = false;
                dtStart = e.Interval.Start;
                dtEnd = e.Interval.End;
                if (CurrentInterval == null)
                {
                    // On the first fetch the window is padded to 30 days before the requested
                    // start and 90 days after its end, and a reload is forced.
                    OldInterval = new TimeInterval(DateAndTime.DateAdd(DateInterval.Day, -30, e.Interval.Start), DateAndTime.DateAdd(DateInterval.Day, 90, e.Interval.End));
                    blnRefreshData = true;
                }
                else
                {
                    // Merges the held range with the requested one: the earlier start is kept, and
                    // a requested start earlier than the held start forces a reload; a held start
                    // of DateTime.MinValue is not kept.
                    if (DateTime.Compare(CurrentInterval.Start, dtStart) <= 0)
                    {
                        if (DateTime.Compare(CurrentInterval.Start, DateTime.MinValue) != 0)
                            dtStart = CurrentInterval.Start;
                    }
                    else
                    {
                        blnRefreshData = true;
                    }

                    // Same rule for the end: a held end at or after the requested end is kept,
                    // otherwise the range has grown and a reload is needed.
                    if (DateTime.Compare(CurrentInterval.End, dtEnd) >= 0)
                    {
                        dtEnd = CurrentInterval.End;
                    }
                    else
                    {
                        blnRefreshData = true;
                    }

                    OldInterval = new TimeInterval(dtStart, dtEnd);
                }

                if (blnRefreshData)
                {
                    // The handler is detached while ManualUpdateAppointments reloads, so that any
                    // FetchAppointments raised during the reload does not re-enter this method; it
                    // is reattached afterwards.
                    SchedulerStorage1.FetchAppointments -= SchedulerStorage1_FetchAppointments;
                    ManualUpdateAppointments(false);
                    SchedulerStorage1.FetchAppointments += SchedulerStorage1_FetchAppointments;
                }
            }
        }

        /// <summary>
        /// Replaces the default background for two cases, a cancelled appointment and the
        /// appointment selected by FindSelectedAppointment; when both apply the second drawing
        /// paints over the first.
        /// </summary>
        private void schAppointments_CustomDrawAppointmentBackground(object sender, CustomDrawObjectEventArgs e)
        {
            if (e.ObjectInfo != null)
            {
                AppointmentViewInfo appointmentViewInfo = ((AppointmentViewInfo)e.ObjectInfo);
                try
                {
                    // Appointments with no object or no custom fields keep the default drawing; an
                    // exception here is cleared and also falls back to the default.
                    if (Information.IsNothing(appointmentViewInfo.Appointment) || Information.IsNothing(appointmentViewInfo.Appointment.CustomFields))
                        return;
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                    return;
                }

                // CHECK IF APPOINTMENT IS CANCELLED
                if (Conversions.ToBoolean(appointmentViewInfo.Appointment.CustomFields["AppointmentCancelled"]))
                {
                    // Draw a custom background.
                    var r = e.Bounds;
                    // Shrinks the rectangle by 2 px on every side so the rounded fill leaves a gap
                    // around the cancelled block.
                    r.Inflate(-2, -2);
                    Brush backgroundBrush = e.Cache.GetSolidBrush(_cancelledColor);
                    FillRoundedRect(e.Graphics, backgroundBrush, r, 5);
                    e.Handled = true;
                }

                // Only the first selected appointment is outlined, and only while the flag is set;
                // it gets its own back colour and a 3 px red rounded border.
                if (AppointmentSelectedFromOutside && schAppointments.SelectedAppointments.Count > 0 && ReferenceEquals(appointmentViewInfo.Appointment, schAppointments.SelectedAppointments[0]))
                {
                    var apptColor = appointmentViewInfo.Appearance.BackColor;
                    var r = e.Bounds;
                    e.Graphics.FillPath(e.Cache.GetSolidBrush(apptColor), CreateRoundedRectPath(r, 5));
                    r.Inflate(-1, -1);
                    e.Graphics.DrawPath(e.Cache.GetPen(Color.Red, 3), CreateRoundedRectPath(r, 5));
                    e.Handled = true;
                    // Clearing the flag makes the red outline a one-time highlight; the next
                    // repaint draws the appointment normally.
                    AppointmentSelectedFromOutside = false;
                }
            }
        }

        /// <summary>
        /// Fills through a Region built from the rounded path, and disposes the region after the
        /// fill.
        /// </summary>
        private void FillRoundedRect(Graphics gr, Brush br, Rectangle r, int roundRadius)
        {
            using (var rgn = new Region(CreateRoundedRectPath(r, roundRadius)))
                gr.FillRegion(br, rgn);
        }

        /// <summary>
        /// Builds a closed rounded-rectangle outline from four straight edges and four corner arcs,
        /// each arc inside a square of side 2*radius, running clockwise from the top-left.
        /// </summary>
        public static GraphicsPath CreateRoundedRectPath(Rectangle r, int radius)
        {
            var path = new GraphicsPath();
            // For a 100x40 rectangle at 0,0 with radius 5, the top edge runs from x=5 to x=90, and
            // the top-right arc then sits in the box from x=90 to 100, y=0 to 10.
            path.AddLine(r.Left + radius, r.Top, r.Left + r.Width - radius * 2, r.Top);
            // The arcs start at 270, 0, 90 and 180 degrees, each sweeping 90 degrees, to give the
            // top-right, bottom-right, bottom-left and top-left corners.
            path.AddArc(r.Left + r.Width - radius * 2, r.Top, radius * 2, radius * 2, 270, 90);
            path.AddLine(r.Left + r.Width, r.Top + radius, r.Left + r.Width, r.Top + r.Height - radius * 2);
            path.AddArc(r.Left + r.Width - radius * 2, r.Top + r.Height - radius * 2, radius * 2, radius * 2, 0, 90);
            path.AddLine(r.Left + r.Width - radius * 2, r.Top + r.Height, r.Left + radius, r.Top + r.Height);
            path.AddArc(r.Left, r.Top + r.Height - radius * 2, radius * 2, radius * 2, 90, 90);
            path.AddLine(r.Left, r.Top + r.Height - radius * 2, r.Left, r.Top + radius);
            path.AddArc(r.Left, r.Top, radius * 2, radius * 2, 180, 90);
            path.CloseFigure();
            return path;
        }

        /// <summary>
        /// Finds an appointment by location (label), practitioner (resource) and exact start time,
        /// searching from midnight of the previous day to midnight of the next day; it selects the
        /// match and can open its editor.
        /// </summary>
        public void FindSelectedAppointment(int LocationID, int PractitionerID, DateTime AppointmentDate, bool CreateInvoice, bool OpenApt)
        {
            // FindAppointmentB reads these fields, so they must be set before apts1.Find runs.
            tmpClientGUIDToFind = Client.ClientGUID;
            tmpAppointmentDate = AppointmentDate;
            tmpLocationID = LocationID;
            tmpPractitionerID = PractitionerID;
            var epoch = DateAndTime.DateAdd(DateInterval.Day, -1, AppointmentDate);
            var tepoch = DateAndTime.DateAdd(DateInterval.Day, 1, AppointmentDate);
            TimeInterval tI = new TimeInterval();
            tI.Start = epoch.Date;
            tI.End = tepoch.Date;
            // Takes the same two-day range as tI, rebuilt from year, month and day so that the
            // times are midnight.
            var apts1 = SchedulerStorage1.GetAppointments(new DateTime(epoch.Year, epoch.Month, epoch.Day), new DateTime(tepoch.Year, tepoch.Month, tepoch.Day), true);
            schAppointments.ActiveView.GotoTimeInterval(tI);
            // Find returns the first appointment the predicate accepts; if none matches, nothing
            // is selected and no form opens.
            Appointment selectedApt = apts1.Find(FindAppointmentB);

            if (selectedApt != null)
            {
                schAppointments.SelectedAppointments.Clear();
                schAppointments.ActiveView.SelectAppointment(selectedApt);
                if (OpenApt)
                {
                    schAppointments.ShowEditAppointmentForm(selectedApt, false);
                }
            }
        }

        /// <summary>
        /// Finds an appointment by client GUID and exact start time within the appointment's own
        /// day, selects it, and can open its editor.
        /// </summary>
        public void FindSelectedAppointment(Guid ClientGUID, DateTime AppointmentDate, bool CreateInvoice, bool OpenApt)
        {
            // InFindAppointment is true only while GoToDate runs, so any handler raised by that
            // navigation can tell that it comes from this search.
            InFindAppointment = true;
            schAppointments.GoToDate(AppointmentDate);
            InFindAppointment = false;
            tmpClientGUIDToFind = ClientGUID;
            tmpAppointmentDate = AppointmentDate;
            var epoch = AppointmentDate;
            // The window runs from the given date to midnight of the next day. If AppointmentDate
            // has a time part, that time is dropped by the Date and year/month/day conversions
            // below.
            var tepoch = DateAndTime.DateAdd(DateInterval.Day, 1, AppointmentDate);
            TimeInterval tI = new TimeInterval();
            tI.Start = epoch.Date;
            tI.End = tepoch.Date;
            var apts1 = SchedulerStorage1.GetAppointments(new DateTime(epoch.Year, epoch.Month, epoch.Day), new DateTime(tepoch.Year, tepoch.Month, tepoch.Day), true);
            schAppointments.ActiveView.GotoTimeInterval(tI);
            Appointment selectedApt = apts1.Find(FindAppointmentA);

            if (selectedApt != null)
            {
                schAppointments.SelectedAppointments.Clear();
                schAppointments.ActiveView.SelectAppointment(selectedApt);
                if (OpenApt)
                {
                    // The wait dialog is hidden before the modal edit form opens, so it does not
                    // stay on screen over the editor.
                    MyProject.Forms.MainForm.HideNewWaitDialog();
                    schAppointments.ShowEditAppointmentForm(selectedApt, false);
                }
            }
        }

        /// <summary>
        /// Match rule for the location and practitioner search: the label key and resource id must
        /// convert to the stored integers, and the start must equal the requested date and time to
        /// the tick.
        /// </summary>
        private bool FindAppointmentB(Appointment apt)
        {
            return Conversions.ToInteger(apt.LabelKey) == tmpLocationID && Conversions.ToInteger(apt.ResourceId) == tmpPractitionerID && DateTime.Compare(apt.Start, tmpAppointmentDate) == 0;
        }

        /// <summary>
        /// Match rule for the client search. Every appointment in the range must carry a
        /// Data.Client in its Client custom field, because the cast and the ClientGUID read assume
        /// one.
        /// </summary>
        private bool FindAppointmentA(Appointment apt)
        {
            return ((Data.Client)apt.CustomFields["Client"]).ClientGUID == tmpClientGUIDToFind && DateTime.Compare(apt.Start, tmpAppointmentDate) == 0;
        }

        /// <summary>
        /// Exports appointments to the Outlook calendar folder chosen in options, using the
        /// configured numbers of days before and after.
        /// </summary>
        private void barbtnitmOutlookExport_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            OutlookSynchroniser outlookSync = new OutlookSynchroniser();
            Int32 eventCount;
            var syncOutlookDir = MyApplication.MPS.OutlookCalendarPath;
            // Without a chosen calendar path the export stops with an error message before any
            // confirmation is asked.
            if (Information.IsDBNull(syncOutlookDir) || Operators.CompareString(syncOutlookDir, string.Empty, false) == 0)
            {
                XtraMessageBox.Show("Please select your Outlook Calendar in Options > Outlook before Exporting to Outlook.", "Outlook calendar not selected", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            var curCursor = Cursor.Current;
            // Any answer other than No continues the export.
            if (XtraMessageBox.Show("You are about to Export your Appointments to Outlook.  This process will take considerable time the first time it is run - Please be patient." + Environment.NewLine + Environment.NewLine + "Do you wish to continue?", "Export to Outlook", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.No)
            {
                try
                {
                    Cursor.Current = Cursors.WaitCursor;
                    var scheduler = SchedulerStorage1;
                    // The storage is passed by ref and written back, so whatever storage
                    // ExportUpdate leaves in the variable replaces SchedulerStorage1.
                    eventCount = outlookSync.ExportUpdate(ref scheduler, MyApplication.CurrentUser.UserID, syncOutlookDir, MyApplication.MPS.OutlookSyncDaysBefore, MyApplication.MPS.OutlookSyncDaysAfter);
                    SchedulerStorage1 = scheduler;
                    // The appointments are reloaded through the presenter only when at least one
                    // event was updated.
                    if (eventCount > 0)
                        presenter.GetAppointments();

                    XtraMessageBox.Show(string.Format("Export completed - {0} Appointments updated", eventCount), "Export to Outlook", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                catch (Exception ex)
                {
                    // An export failure is cleared without any message to the user, and the
                    // finally block still restores the cursor.
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    Cursor.Current = curCursor;
                }
            }
        }

        /// <summary>
        /// Looks up the scheduler's state service on first use and caches it in _statesvc for later
        /// calls.
        /// </summary>
        public ISchedulerStateService StateSvc
        {
            get
            {
                if (_statesvc == null)
                    _statesvc = (ISchedulerStateService)schAppointments.GetService(typeof(ISchedulerStateService));
                return _statesvc;
            }
        }

        /// <summary>
        /// Forwards the check to the open MainForm, found by name in the application's open forms.
        /// </summary>
        public void CheckForNewAppointments()
        {
            ((MainForm)MyProject.Application.OpenForms["MainForm"]).CheckForNewAppointments();
        }

        // PROPERTIES
        public string CountryCode
        {
            get
            {
                // Read through the SMSHelper property, so the country comes from whichever helper
                // that property returns.
                return SMSHelper.CountryID;
            }
        }
        /// <summary>
        /// Returns _smsHelper when it is set. Otherwise it returns a new vellaLix.UI.SMSHelper on
        /// every call, because this getter never stores what it creates.
        /// </summary>
        public vellaLix.MPPresenter.ISMSHelper SMSHelper
        {
            get
            {
                vellaLix.MPPresenter.ISMSHelper returnValue;
                if (Information.IsNothing(_smsHelper))
                {
                    returnValue = new vellaLix.UI.SMSHelper();
                }
                else
                {
                    returnValue = _smsHelper;
                }
                return returnValue;
            }
        }

        /// <summary>
        /// Prints the daily appointment list for the remembered date and practitioner; nothing
        /// happens until a date and a non-zero practitioner id are set.
        /// </summary>
        private void mnuItmDailyApptList_Click(object sender, EventArgs e)
        {
            if (_apptDayPrintSelectedDate != null & _apptDayPrintPractitionerid != 0)
            {
                // Formatting the date to yyyy-MM-dd and parsing it back removes the time part, so
                // the report receives a midnight date.
                var qDate = Conversions.ToDate(Strings.Format(_apptDayPrintSelectedDate, "yyyy-MM-dd"));
                var rpt = new ApptBook_DailyReport(qDate, _apptDayPrintPractitionerid, _apptDayPractitionerName, SchedulerStorage1);
                var rptLayout = Path.Combine($"{MyApplication.MPS.UserFiles}\\{MyApplication.CurrentUser.UserID}", "ApptBook_DailyReport.repx");
                // A per-user layout saved in the user's folder replaces the built-in report design
                // when the file exists.
                if (MyProject.Computer.FileSystem.FileExists(rptLayout))
                {
                    rpt.LoadLayout(rptLayout);
                }
                // Parameters are set after the layout is loaded so that they apply to whichever
                // design is in use.
                rpt.Parameters["AppointmentDate"].Value = Strings.Format(_apptDayPrintSelectedDate, "yyyy-MM-dd");
                rpt.Parameters["PractitionerID"].Value = _apptDayPrintPractitionerid;
                rpt.Parameters["PractitionerName"].Value = _apptDayPractitionerName;
                rpt.CreateDocument();
                rpt.ShowRibbonPreview();
            }
        }
        /// <summary>
        /// Setting the list also rebinds the waiting-list grid to it.
        /// </summary>
        public XPCollection<Data.WaitingList> WaitingList
        {
            get
            {
                return _waitingList;
            }
            set
            {
                _waitingList = value;
                grdWaitList.DataSource = _waitingList;
            }
        }

        /// <summary>
        /// Gives each new waiting-list row an ID and today's date (no time part) as its DateAdded
        /// value.
        /// </summary>
        private void gvWaitList_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            gvWaitList.SetFocusedRowCellValue(colID, new Guid());
            gvWaitList.SetFocusedRowCellValue(colDateAdded, DateAndTime.Today);
        }

        /// <summary>
        /// Delete removes the focused row after an OK confirmation. This only removes the row in
        /// the grid; SaveWaitList is not called here.
        /// </summary>
        private void gvWaitList_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                var rslt = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
                if (rslt != DialogResult.OK)
                    return;
                var gv = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
                gv.DeleteRow(gv.FocusedRowHandle);
            }
        }

        /// <summary>
        /// Negative row handles (the new-item row and group rows) are ignored, so only a real
        /// waiting-list row can start an appointment.
        /// </summary>
        private void ddCreateAppointment_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            if (gvWaitList.FocusedRowHandle >= 0)
            {
                object cellValue = gvWaitList.GetFocusedRowCellValue(colClientGUID);
                Guid cGUID = cellValue == null ? default(Guid) : (Guid)cellValue;
                CreateNewAppointment(cGUID, true);
            }
        }

        /// <summary>
        /// Removes the focused waiting-list row without asking, and saves the list through the
        /// presenter right away.
        /// </summary>
        private void btnRemoveClient_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            gvWaitList.DeleteRow(gvWaitList.FocusedRowHandle);
            presenter.SaveWaitList();
        }

        /// <summary>
        /// The client column is read-only on existing rows and can be edited only on the new-item
        /// row.
        /// </summary>
        private void gvWaitList_ShowingEditor(object sender, System.ComponentModel.CancelEventArgs e)
        {
            var gv = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
            if (gv.FocusedColumn.Equals(colClientGUID) && !gv.IsNewItemRow(gv.FocusedRowHandle))
                e.Cancel = true;
            Application.DoEvents();
        }

        public void RefreshClients()
        {
            presenterReminders.GetClients();
        }
        private void ddClient_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            // The button at index 1 on the client editor reloads the client list through the
            // reminders presenter.
            if (e.Button.Index.Equals(1))
            {
                RefreshClients();
            }
        }
        /// <summary>
        /// Opens the practitioner availability dialog modally, then refreshes the scheduler so the
        /// edited hours are repainted through QueryWorkTime.
        /// </summary>
        private void barbtnitmPractitionerAvailability_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            IAppointmentBook appointmentBook = this;
            var frmPracSchedule = new PractitionerSchedule(ref appointmentBook);
            frmPracSchedule.ShowDialog();
            schAppointments.RefreshData();
        }
        /// <summary>
        /// The setter rebinds the availability storage inside BeginUpdate and EndUpdate, so the
        /// whole change applies as one update; schAppointments_QueryWorkTime reads its working
        /// hours from this storage.
        /// </summary>
        public XPCollection<Data.PractitionerSchedule> ScheduleList
        {
            get
            {
                return _scheduleList;
            }
            set
            {
                _scheduleList = value;
                AvailableHoursSchedulerStorage.BeginUpdate();
                AvailableHoursSchedulerStorage.Appointments.DataSource = _scheduleList;
                AvailableHoursSchedulerStorage.EndUpdate();
            }
        }
        public void UpdateSchedule()
        {
            presenterPractitionerSchedule.UpdateSchedule();
        }

        /// <summary>
        /// Builds each practitioner's working hours for a day from the availability records stored
        /// for that practitioner on that date.
        /// </summary>
        private void schAppointments_QueryWorkTime(object sender, QueryWorkTimeEventArgs e)
        {
            int ResourceID;
            var dtStart = default(DateTime);
            var dtEnd = default(DateTime);
            int iCounter;
            // Intervals starting at 1900-01-01 and storages with no resources are skipped.
            if (SchedulerStorage1.Resources != null && DateTime.Compare(e.Interval.Start, Conversions.ToDate("1900-1-1")) != 0)
            {
                try
                {
                    // Resources whose id is not numeric keep the scheduler's default work time.
                    if (!Versioned.IsNumeric(e.Resource.Id))
                        return;
                    ResourceID = Conversions.ToInteger(e.Resource.Id);
                    dtStart = e.Interval.Start.Date;
                    dtEnd = DateAndTime.DateAdd(DateInterval.Day, 1, e.Interval.Start.Date);
                    iCounter = 0;
                    var schedulerStorage = AvailableHoursSchedulerStorage;
                    foreach (var apt in schedulerStorage.GetAppointments(dtStart, dtEnd, true))
                    {
                        // The stored ResourceId object is compared with a boxed int, so only ids
                        // held as Int32 with the same value match.
                        if (apt.ResourceId.Equals(ResourceID))
                        {
                            try
                            {
                                // Only hours and minutes are used and seconds are dropped; for
                                // example, an availability from 09:30 to 17:00 becomes 570 to 1020
                                // minutes.
                                e.WorkTimes.Add(new TimeOfDayInterval(TimeSpan.FromMinutes(apt.Start.Hour * 60 + apt.Start.Minute), TimeSpan.FromMinutes(apt.End.Hour * 60 + apt.End.Minute)));
                                iCounter += 1;
                            }
                            catch (Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                ProjectData.ClearProjectError();
                            }
                        }
                    }

                    // if NO available Hours, ADD 12:00am to 12:00am
                    if (iCounter.Equals(0))
                    {
                        // With no availability records, a zero-length 00:00 to 00:00 interval is
                        // added in place of the default working hours.
                        e.WorkTimes.Add(new TimeOfDayInterval(TimeSpan.FromHours(0), TimeSpan.FromHours(0)));
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    // Failures are sent to Raygun in the background, tagged with the current
                    // user's name, and are not shown to the user.
                    MyApplication.RayGun.SendInBackground(ex, (IList<string>)null, (IDictionary)null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(MyApplication.CurrentUser.UserFirstLastName));
                    ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// Chooses which overlapping appointments count as conflicts for the appointment being
        /// placed.
        /// </summary>
        private void schAppointments_AllowAppointmentConflicts(object sender, AppointmentConflictEventArgs e)
        {
            if (!Information.IsNothing(e.Appointment))
            {
                // When the option allows conflicting appointments, every conflict is cleared, so
                // any overlap is accepted.
                if (MyApplication.MPS.AllowConflictingAppointments)
                {
                    e.Conflicts.Clear();
                }
                else
                { // CHECK FOR CANCELLED APPTS HERE
                    var apt = e.Appointment;
                    AppointmentBaseCollection apts = e.Conflicts;
                    var newApts = new AppointmentBaseCollection();
                    for (int i = 0, loopTo = apts.Count - 1; i <= loopTo; i++)
                    {
                        var a = apts[i];
                        // Only conflicts whose AppointmentCancelled field equals boxed false are
                        // kept, so cancelled appointments never block a booking.
                        if (a.CustomFields["AppointmentCancelled"].Equals(false))
                        {
                            newApts.Add(a);
                        }
                    }

                    // The kept conflicts are copied to a new collection first and then put back
                    // after Clear, so the loop never changes the collection it is reading.
                    e.Conflicts.Clear();
                    e.Conflicts.AddRange(newApts);
                }
            }
        }


        /// <summary>
        /// Explicit interface members that give the presenter the scheduler control and the
        /// availability storage.
        /// </summary>
        vellaLix.MPPresenter.MPSchedulerControl vellaLix.MPPresenter.IAppointmentBook.schAppointments
        {
            get
            {
                return schAppointments;
            }
        }

        SchedulerStorage vellaLix.MPPresenter.IAppointmentBook.AvailableHoursSchedulerStorage
        {
            get
            {
                return AvailableHoursSchedulerStorage;
            }
        }

        /// <summary>
        /// Plain flag backed by _InFindAppointment, set only around the GoToDate call in
        /// FindSelectedAppointment.
        /// </summary>
        public bool InFindAppointment
        {
            get
            {
                return _InFindAppointment;
            }

            set
            {
                _InFindAppointment = value;
            }
        }
    }
}
