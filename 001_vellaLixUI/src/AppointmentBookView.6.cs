/*
 * Paints and filters the appointment scheduler and handles its related commands. The all-day strip
 * of each resource shows its availability for the day; each availability is read as an appointment
 * from AvailableHoursSchedulerStorage and resolved to a location. The strip's tooltip adds booked
 * and free hours from CalcRemainingFreeTime, which compares the bookings in SchedulerStorage1 with
 * that availability. Filter handlers hide cancelled bookings and resources with no availability,
 * driven by the HideCancelled flag and the ShowAvailablePractitionersOnly setting, which toolbar
 * and checkbox handlers set. Other handlers confirm drag and resize edits, open the free-time
 * search, export calendars per practitioner, and print the waiting list.
 */
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPrinting;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.XtraScheduler.Native;
using DevExpress.XtraScheduler.Tools;
using DevExpress.XtraScheduler.UI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Text;
using System.Windows.Forms;



namespace vellaLix.UI
{
    /// <summary>
    /// MVP version of the Appointment Book
    /// </summary>
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule
    {
        #region Events

        /// <summary>
        /// Draws one resource's all-day cell for a day as a summary of that resource's
        /// availability. The fill is solid for one location and a two-colour gradient for more,
        /// with the location abbreviations drawn on top. When the resource has no availability the
        /// cell shows a red placeholder instead.
        /// </summary>
        private void schAppointments_CustomDrawDayViewAllDayArea(
            object sender,
            CustomDrawObjectEventArgs e)
        {
            System.DateTime start = DateAndTime.Now;

            AllDayAreaCell c;
            int keyResourceId;
            // If the cell is not an AllDayAreaCell or its resource id does not convert to an
            // integer, the cast or conversion throws and the cell is drawn with default painting
            // only.
            try
            {
                c = (AllDayAreaCell)e.ObjectInfo;

                // The placeholder resource used when no real resources are shown gets default
                // painting and no availability lookup.
                if (c.Resource.Id is EmptyResourceId)
                {
                    e.DrawDefault();
                    e.Handled = true;
                    return;
                }

                keyResourceId = Conversions.ToInteger(c.Resource.Id);
            }
            catch (Exception ex)
            {
                e.DrawDefault();
                e.Handled = true;
                return;
            }

            // The lookup covers the cell's whole calendar day, from midnight to the next midnight,
            // whatever the cell's own time span is.
            DateTime selectedStart = c.Interval.Start.Date;
            DateTime selectedEnd = DateAndTime.DateAdd(DateInterval.Day, 1d, selectedStart);

            var availEntry = new StringBuilder();
            var availKey = new StringBuilder();

            var colorCount = 0;
            Color color = default(Color);
            Color color2 = default(Color);

            //Quickly display the AvailabilityType descriptions within the available "cells"

            //For each appt
            //	get Locations-location text
            //	get Locations-Abbreviation
            //	concat Location Abbreviation 

            try
            {
                // Each availability entry for this resource whose LabelKey matches a known
                // location adds a tooltip line of the form "location - start > end". Its
                // abbreviation goes into the key text, and its colour may be used for the fill.
                // For example, a 09:00-12:00 entry at abbreviation CA followed by a 13:00-17:00
                // entry at CB gives the key "CA/CB" and a count of 2.
                foreach (Appointment apt in AvailableHoursSchedulerStorage.GetAppointments(selectedStart, selectedEnd))
                {
                    if (apt.ResourceId.Equals(keyResourceId))
                    {
                        if (_locationList is object & _locationList.Count > 0)
                        {

                            int locationKey = Conversions.ToInteger(apt.LabelKey);
                            var location = _locationList.Lookup(locationKey);

                            if (location is object)
                            {
                                string value = location.Location;

                                string part = string.Format("{0} - {1} > {2}", value, apt.Start.ToShortTimeString(),
                                    apt.End.ToShortTimeString());
                                string abbreviation = string.Empty;
                                if (!string.IsNullOrEmpty(_locationList.Lookup(locationKey).LocationAbbreviation))
                                {
                                    abbreviation = _locationList.Lookup(locationKey).LocationAbbreviation;
                                }

                                // Later entries start on a new tooltip line, and their
                                // abbreviation is appended after a slash only if the key text does
                                // not already contain it.
                                if (colorCount > 0)
                                {
                                    availEntry.AppendLine();
                                    availEntry.Append(part);
                                    if (!availKey.ToString().Contains(abbreviation))
                                    {
                                        availKey.Append("/");
                                        availKey.Append(abbreviation);
                                    }

                                    // The second colour is taken from the first later entry whose
                                    // location colour differs from the first colour; after that it
                                    // is kept.
                                    if (color2.Equals(Color.Empty))
                                    {
                                        if (!string.IsNullOrEmpty(Conversions.ToString(_locationList.Lookup(locationKey).LocationColour)))
                                        {
                                            Color tmp = Color.FromArgb(_locationList.Lookup(locationKey).LocationColour);

                                            if (color != tmp)
                                                color2 = tmp;
                                        }

                                    }
                                }
                                else
                                {
                                    // The first matching entry sets the key text and the first
                                    // fill colour.
                                    availEntry.Append(part);
                                    availKey.Append(abbreviation);
                                    if (color.Equals(Color.Empty))
                                    {
                                        if (!string.IsNullOrEmpty(Conversions.ToString(_locationList.Lookup(locationKey).LocationColour)))
                                        {
                                            color = Color.FromArgb(_locationList.Lookup(locationKey).LocationColour);
                                        }
                                    }
                                }
                                // colorCount counts matching entries, not distinct colours, so two
                                // entries at the same location still take the gradient branch.
                                colorCount += 1;
                            }

                        }

                    }
                }
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show("1 - " + ex.Message);
            }

            //As we are overriding all of the drawing, draw everything else back first
            e.DrawDefault();

            //Defaults for the rest of the drawing
            c.Appearance.TextOptions.HAlignment = HorzAlignment.Center;

            // DrawDefault has already painted the standard cell, so the fills and text below are
            // drawn over it; Handled stops the scheduler from painting the cell again.
            try
            {
                if (!string.IsNullOrEmpty(availEntry.ToString()))
                {

                    Resource resource = c.Resource;

                    TimeInterval interval = c.Interval;

                    // The booked, available and total hours are appended to the tooltip only, not
                    // to the text drawn in the cell.
                    string calcRemainingFreeTime = CalcRemainingFreeTime(interval, resource);
                    availEntry.Append(calcRemainingFreeTime);
                    c.ToolTipText = availEntry.ToString();

                    if (e.Cache == null)
                    {
                        e.Handled = true;
                        return;
                    }
                    // With more than one entry, the gradient spans the cell's content bounds
                    // horizontally from the first colour to the second. If no second colour was
                    // found, color2 is still Color.Empty at this point.
                    switch (colorCount)
                    {
                        case 1:
                            e.Cache.FillRectangle(e.Cache.GetSolidBrush(color), e.Bounds);
                            break;

                        case var _ when colorCount > 1:
                            Brush brush = e.Cache.GetGradientBrush(c.ContentBounds, color, color2,
                                LinearGradientMode.Horizontal);
                            e.Cache.FillRectangle(brush, e.Bounds);
                            break;
                    }

                    e.Cache.DrawString(availKey.ToString(), c.Appearance.Font, Brushes.DarkGreen, e.Bounds,
                        c.Appearance.TextOptions.GetStringFormat());

                    e.Handled = true;
                }
                else
                {
                    //apply default text
                    //value based on view - offer more detail when there is more space to put it in.
                    string value;

                    // Day view has room for the longer wording; other views get the short form.
                    if (_activeView == SchedulerViewType.Day)
                    {
                        value = "Not Available";
                    }
                    else
                    {
                        value = "N/A";
                    }
                    e.Cache.DrawString(value, c.Appearance.Font, Brushes.DarkRed, e.Bounds,
                        c.Appearance.TextOptions.GetStringFormat());
                    e.Handled = true;

                }
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show("2 - " + ex.Message);
            }

            System.DateTime finish = DateAndTime.Now;
            long durationInMS = finish.Ticks - start.Ticks;
        }


        /// <summary>
        /// Builds the tooltip's hours summary for one resource over one interval. The handler is
        /// detached so that the storage queries here do not run
        /// SchedulerStorage1_FetchAppointments, and it is reattached before returning. For example,
        /// 8 hours of availability and 3 hours of non-cancelled bookings give "3 hrs booked", "5
        /// hrs available" and "8 hrs Total", each on its own line.
        /// </summary>
        private string CalcRemainingFreeTime(TimeInterval interval, Resource resource)
        {
            SchedulerStorage1.FetchAppointments -= SchedulerStorage1_FetchAppointments;
            // Cancelled bookings are dropped by RequiredApt before the resource filter runs, so
            // they do not count as booked time.
            AppointmentBaseCollection apps = SchedulerStorage1.GetAppointments(interval).FindAll(RequiredApt);
            AppointmentBaseCollection avails = AvailableHoursSchedulerStorage.GetAppointments(interval);
            // Both collections are narrowed to the single resource of the cell being drawn.
            ResourceBaseCollection res = new ResourceBaseCollection();
            res.Add(resource);
            ResourcesAppointmentsFilter filterApps = new ResourcesAppointmentsFilter(res);
            filterApps.Process(apps);
            ResourcesAppointmentsFilter filterAvail = new ResourcesAppointmentsFilter(res);
            filterAvail.Process(avails);

            // The load calculators measure the time each filtered collection covers within the
            // interval, so appointments reaching past the interval count only for their overlap.
            IntervalLoadRatioCalculator calcLoadApps = new IntervalLoadRatioCalculator(interval, (AppointmentBaseCollection)(object)filterApps.DestinationCollection);
            calcLoadApps.Calculate();
            TimeSpan intervalUsedLoadApps = calcLoadApps.TotalUsedTime;
            IntervalLoadRatioCalculator calcLoadAvail = new IntervalLoadRatioCalculator(interval, (AppointmentBaseCollection)(object)filterAvail.DestinationCollection);
            calcLoadAvail.Calculate();
            TimeSpan intervalUsedLoadAvail = calcLoadAvail.TotalUsedTime;
            SchedulerStorage1.FetchAppointments += SchedulerStorage1_FetchAppointments;
            // The leading line break puts the summary under the availability lines already in the
            // tooltip; available hours are total availability minus booked hours and can be
            // negative.
            return $"{"\r\n"}{intervalUsedLoadApps.TotalHours} hrs booked{"\r\n"}{intervalUsedLoadAvail.TotalHours - intervalUsedLoadApps.TotalHours} hrs " + "available" + $"{"\r\n"}{intervalUsedLoadAvail.TotalHours} hrs Total";
        }

        /// <summary>
        /// Predicate for FindAll that keeps every appointment whose AppointmentCancelled custom
        /// field is not true.
        /// </summary>
        private static bool RequiredApt(Appointment apt)
        {
            if (apt.CustomFields["AppointmentCancelled"].Equals(true))
            {
                return false;
            }
            else
            {
                return true;
            }
        }
        /// <summary>
        /// Opens the free-time search over both storages. On OK, the chosen slot is stored in the
        /// _newAppt fields with _newApptTimesAreKnown set, the scheduler moves to that date, and a
        /// new appointment is started.
        /// </summary>
        private void ShowFreeTimeForm(int PractitionerID = 0)
        {
            // Scheduler repainting is suspended while the dialog is open and resumed afterwards.
            schAppointments.BeginUpdate();

            using (FreeTime frm = new FreeTime(AvailableHoursSchedulerStorage, SchedulerStorage1, PractitionerID))
            {
                if (frm.ShowDialog() == DialogResult.OK)
                {
                    _newApptTimesAreKnown = true;
                    _newApptStart = frm.StartTime;
                    _newApptEnd = frm.EndTime;
                    _newApptPractitioner = frm.PractitionerID;
                    _newApptLocation = frm.LocationID;
                    schAppointments.GoToDate(_newApptStart.Date);
                    // EndUpdate runs before CreateAppointment so the scheduler leaves its
                    // suspended state and shows the new date when the appointment is created.
                    schAppointments.EndUpdate();
                    schAppointments.CreateAppointment(false, false);
                }
            }

            schAppointments.EndUpdate();
        }

        /// <summary>
        /// The context menu passes the practitioner id stored for day printing, while the ribbon
        /// button passes 0.
        /// </summary>
        private void mnuItmFreeTime_Click(object sender, EventArgs e)
        {
            ShowFreeTimeForm(_apptDayPrintPractitionerid);
        }

        private void barbtnitmFreeTime_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            ShowFreeTimeForm(0);
        }

        /// <summary>
        /// Decides per resource whether it appears when the show-available-only setting is on. In
        /// Day view a resource stays only if it has an availability entry with a positive duration
        /// during the selected day. In other views every resource is shown. Cancelling the event
        /// removes the resource from the scheduler.
        /// </summary>
        private void SchedulerStorage1_FilterResource(object sender, PersistentObjectCancelEventArgs e)
        {
            //Hide Resources with no upcoming availability today
            if (My.MyApplication.MPS.ShowAvailablePractitionersOnly)
            {
                if (schAppointments.ActiveViewType == SchedulerViewType.Day)
                {
                    try
                    {
                        bool prczVisible = false;
                        TimeIntervalCollection intervalAvailCollection = new TimeIntervalCollection(); //new list of intervals to test for availability of practitioners
                        int prczID = Conversions.ToInteger((e.Object as Resource).Id);
                        var dateStart = SelectedDate;

                        // Formatting the selected date as yyyy-MM-dd and converting it back drops
                        // the time of day, so the test range runs from midnight for 24 hours.
                        TimeInterval intervalTestRange = new TimeInterval(Conversions.ToDate(dateStart.ToString("yyyy-MM-dd")), new TimeSpan(1, 0, 0, 0)); // defined test range for TestPrczForAvailWithinDayOnly
                        foreach (Appointment appointment in AvailableHoursSchedulerStorage.GetAppointments(intervalTestRange))
                        {
                            if (appointment.ResourceId.Equals(prczID))
                            {
                                if (appointment.Duration.TotalMinutes > 0d)
                                {
                                    prczVisible = true;
                                    break;
                                }
                            }
                        }

                        (e.Object as Resource).Visible = prczVisible;
                        e.Cancel = !prczVisible;
                    }
                    catch (Exception ex)
                    {
                    }

                }
                else
                {
                    (e.Object as Resource).Visible = true;
                }
                // Runs after each resource is filtered, and only while the setting is on.
                SchedularVisibilityManager();
            }

        }

        /// <summary>
        /// Shades time cells that belong to a resource and fall outside working hours in light
        /// gray. The event is not marked handled, so default drawing still runs and uses the
        /// changed back colour.
        /// </summary>
        private void schAppointments_CustomDrawTimeCell(object sender, CustomDrawObjectEventArgs e)
        {
            DateTime start = DateAndTime.Now;
            if (e.ObjectInfo is SchedulerViewCellBase)
            {
                try
                {
                    SchedulerViewCellBase timeScaleCell = (e.ObjectInfo as SchedulerViewCellBase);
                    if (timeScaleCell != null && timeScaleCell is TimeCell && (timeScaleCell as TimeCell).Resource != null
                      && !(timeScaleCell as TimeCell).IsWorkTime)
                    {
                        timeScaleCell.Appearance.BackColor = Color.LightGray;
                    }
                }
                catch (Exception ex)
                {
                    XtraMessageBox.Show("3 - " + ex.Message);
                }
            }
            System.DateTime finish = DateAndTime.Now;
            long durationInMS = finish.Ticks - start.Ticks;
        }


        /// <summary>
        /// While only available practitioners are shown, the manual resource checklist is disabled.
        /// The setting written here is the one SchedulerStorage1_FilterResource reads.
        /// </summary>
        private void chkShowAvailableOnly_CheckedChanged(object sender, EventArgs e)
        {
            ResourcesCheckedListBoxControl1.Enabled = !chkShowAvailableOnly.Checked;
            My.MyApplication.MPS.ShowAvailablePractitionersOnly = chkShowAvailableOnly.Checked;
        }

        /// <summary>
        /// Shows the phone numbers of the client in the focused waiting-list row, using the same
        /// column's display text as the message title. When the row has no client GUID, Guid.Empty
        /// is passed.
        /// </summary>
        private void ddPhone_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            object clientGuid = gvWaitList.GetFocusedRowCellValue(colClientGUID);
            string num = presenter.GetPhoneNos(clientGuid == null ? Guid.Empty : (Guid)clientGuid, true);
            string xhdr = gvWaitList.GetFocusedRowCellDisplayText(colClientGUID);
            XtraMessageBox.Show(num, xhdr, MessageBoxButtons.OK, MessageBoxIcon.None);
        }


        //Hide/Show Cancelled appointments
        private void SchedulerStorage1_FilterAppointment(object sender, PersistentObjectCancelEventArgs e)
        {
            // When HideCancelled is set, appointments whose AppointmentCancelled field converts to
            // true are filtered out of the storage view.
            if (HideCancelled)
            {
                if ((e.Object as Appointment).CustomFields is object)
                {
                    if (Conversions.ToBoolean((e.Object as Appointment).CustomFields["AppointmentCancelled"]))
                    {
                        e.Cancel = true;
                    }
                }
            }
        }

        /// <summary>
        /// The button in its pressed state means cancelled appointments are shown. RefreshData
        /// reruns SchedulerStorage1_FilterAppointment with the new flag.
        /// </summary>
        private void barbtnitmShowCancelled_DownChanged(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            if (((DevExpress.XtraBars.BarButtonItem)sender).Down )
            {
                HideCancelled = false;
            }
            else
            {
                HideCancelled = true;
            }
            SchedulerStorage1.RefreshData();
        }

        /// <summary>
        /// Forwards to the open form registered under the name MainForm; the cast assumes that form
        /// is present and of that type.
        /// </summary>
        private void SetAppointmentsLastUpdated()
        {
            ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SetAppointmentsLastUpdated();
        }

        /// <summary>
        /// Ends the drag state and, when change confirmation is enabled, shows the old and new
        /// times. Any answer other than OK rejects the drop.
        /// </summary>
        private void schAppointments_AppointmentDrop(object sender, AppointmentDragEventArgs e)
        {
            IsDragStarted = false;

            if (My.MyApplication.MPS.AllowAppointmentChangeConfirmation)
            {
                if (XtraMessageBox.Show("Continue with Appointment alteration for \"" + e.SourceAppointment.Subject + "\"?\r\nPreviously:\r\nStart: " + e.SourceAppointment.Start.ToString() + "\r\nEnd: " + e.SourceAppointment.End.ToString() + "\r\n\r\nNow:\r\nStart: " + e.EditedAppointment.Start.ToString() + "\r\nEnd: " + e.EditedAppointment.End.ToString(), "Confirm Appointment Change", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) != DialogResult.OK)
                    e.Allow = false;
            }
        }

        /// <summary>
        /// Asks the same confirmation as a drop. On refusal, the resize is both disallowed and
        /// marked handled. On OK, the edited appointment's resource id is recorded in
        /// OriginalPractitioner.
        /// </summary>
        private void schAppointments_AppointmentResized(object sender, AppointmentResizeEventArgs e)
        {
            IsDragStarted = false;

            if (My.MyApplication.MPS.AllowAppointmentChangeConfirmation)
            {
                if (XtraMessageBox.Show("Continue with Appointment alteration for \"" + e.SourceAppointment.Subject + "\"?\r\nPreviously:\r\nStart: " + e.SourceAppointment.Start.ToString() + "\r\nEnd: " + e.SourceAppointment.End.ToString() + "\r\n\r\nNow:\r\nStart: " + e.EditedAppointment.Start.ToString() + "\r\nEnd: " + e.EditedAppointment.End.ToString(), "Confirm Appointment Change", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) != DialogResult.OK)
                {
                    e.Allow = false;
                    e.Handled = true;
                }
                else
                {

                    if (e.EditedAppointment is object)
                    {
                        OriginalPractitioner = Conversions.ToInteger(e.EditedAppointment.ResourceId);
                    }
                }
            }
        }

        private void barbtnitmiCalExport_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            ExportToiCal();
        }

 
        /// <summary>
        /// After the export dialog returns OK, one exporter is built over appointments from 14 days
        /// before now to 90 days after. It is then run once for each resource id selected in the
        /// dialog.
        /// </summary>
        private void ExportToiCal()
        {
            using (iCalExportForm c = new iCalExportForm(schAppointments))
            {
                if (c.ShowDialog() == DialogResult.OK)
                {

                    AppointmentBaseCollection apps = new AppointmentBaseCollection();
                    apps = SchedulerStorage1.GetAppointments(DateAndTime.Now.AddDays(-14), DateAndTime.Now.AddDays(90), true);

                    iCalExporter iEx = new iCalExporter(SchedulerStorage1, apps);
                    int Destination = c.Destination;

                    // Google Calendar export first needs a Yes to a warning that the calendar is
                    // cleared; the dialog defaults to No, and any other answer cancels the whole
                    // export.
                    if (Destination == (int)ExportDestination.GoogleCal && XtraMessageBox.Show("IMPORTANT NOTES: \r\n1) This action will clear the Google Calendar for the selected users before uploading Appointments.\r\n2) Recurring Meetings are not uploaded.\r\nDo you wish to continue?", "Google Calendar Sync", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
                        return;
                    //Get a count of selected Items
                    if (c.IDList != null)
                    {
                        // ExportCount is set to the number of selected ids before any export
                        // starts.
                        ExportCount = c.IDList.Count;

                        foreach (string itm in c.IDList)
                        {
                            string itmCaption = SchedulerStorage1.Resources.GetResourceById(Conversions.ToInteger(itm)).Caption;
                            ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).statBarLeft.Caption = "Exporting appointments for " + itmCaption;
                            // DoEvents lets the status bar repaint with the current practitioner's
                            // name before the export blocks the UI thread.
                            Application.DoEvents();
                            ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SetGoogleSyncInProgress(true);
                            ExportiCalForUserID(Conversions.ToInteger(itm), iEx, Destination);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Exports one practitioner's appointments with the shared exporter, whose count is reset
        /// and whose practitioner id is set each time. Destination values other than the two
        /// handled cases do nothing. Any error shows a message box and is reported.
        /// </summary>
        private void ExportiCalForUserID(int i, iCalExporter _ex, int Destination)
        {
            try
            {
                _ex.thecount = 0;
                _ex.PractitionerID = i;
                string itmCaption = SchedulerStorage1.Resources.GetResourceById(i).Caption;

                switch (Destination)
                {
                    case (int)ExportDestination.ICalFile:
                        {
                            // The .ics file is written to the desktop and named from the resource
                            // caption with spaces replaced, so "Room One" becomes Room_One.ics; a
                            // second export for the same caption writes to the same path.
                            itmCaption = itmCaption.Replace(" ", "_");
                            _ex.Export(string.Format("{0}\\{1}.ics", My.MyProject.Computer.FileSystem.SpecialDirectories.Desktop, itmCaption));
                            break;
                        }
                    case (int)ExportDestination.GoogleCal:
                        {
                            // Google sync runs only for users that GCalEnabled accepts; its errors
                            // are reported without a message box, so the loop goes on to the next
                            // user.
                            if (GCalEnabled(i))
                            {
                                try
                                {
                                    MPGCal.Main _gcc = new MPGCal.Main(i, My.MyProject.Forms.MainForm, My.MyApplication.logGCal);
                                    _gcc.ProcessCal(true);
                                }
                                catch (Exception ex)
                                {
                                    My.MyProject.Application.ReportException(ex);
                                }
                            }
                            else
                            {
                                XtraMessageBox.Show(string.Format("Google calendar not enabled, or credentials are not entered for user {0}.", itmCaption), "GCal disabled", MessageBoxButtons.OK, MessageBoxIcon.Information);
                            }
                            break;
                        }
                }
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show(string.Format("Error Exporting Calendars{0}{1}", "\r\n", ex.Message), "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                My.MyProject.Application.ReportException(ex);
            }
        }
        /// <summary>
        /// Shows a print preview of the waiting list when the grid can print, and otherwise warns
        /// with the resource strings.
        /// </summary>
        private void btnPrintWaitingList_Click(System.Object sender, System.EventArgs e)
        {
             if (grdWaitList.IsPrintingAvailable)
            {
                var link = GetLink();
                link.ShowPreviewDialog();
            }
            else
            {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Builds an A4 landscape print link for the waiting-list grid with header and footer
        /// handlers. The remove, phone and create-appointment button columns are hidden while the
        /// document is built.
        /// </summary>
        private PrintableComponentLink GetLink()
        {
            var ps = new PrintingSystem();
            var link = new PrintableComponentLink(ps);
            // The on-screen positions are saved first, because the columns are hidden before
            // printing and their positions are set back afterwards.
            var RemBtnIndex = gvWaitList.Columns[gvWaitList.Columns.IndexOf(colRemoveClient)].VisibleIndex;
            var PhoneBtnIndex = gvWaitList.Columns[gvWaitList.Columns.IndexOf(colPhone)].VisibleIndex;
            var ApptBtnIndex = gvWaitList.Columns[gvWaitList.Columns.IndexOf(colCreateAppointment)].VisibleIndex;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colRemoveClient)].Visible = false;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colPhone)].Visible = false;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colCreateAppointment)].Visible = false;

            link.Component = grdWaitList;
            link.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
            link.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;
            link.PaperKind = System.Drawing.Printing.PaperKind.A4;
            var margins = link.Margins;
            margins.Left = 25;
            margins.Right = 25;
            margins.Top = 25;
            margins.Bottom = 25;
            link.Landscape = true;

            // The document is created while the button columns are hidden, so the printout leaves
            // them out even though they become visible again before the link is returned.
            link.CreateDocument();
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colRemoveClient)].Visible = true;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colPhone)].Visible = true;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colCreateAppointment)].Visible = true;
            // Making a column visible again does not return it to its old place, so the saved
            // visible indexes are set back, from the create-appointment column to the remove
            // column.
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colCreateAppointment)].VisibleIndex = ApptBtnIndex;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colPhone)].VisibleIndex = PhoneBtnIndex;
            gvWaitList.Columns[gvWaitList.Columns.IndexOf(colRemoveClient)].VisibleIndex = RemBtnIndex;

            return link;
        }
        #endregion
    }
}
