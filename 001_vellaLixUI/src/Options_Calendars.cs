/*
 * Code-behind for a calendar options page with two grids: calendars the current user can see, and
 * the users who can see the current user's calendar. On Load it creates the presenter, binds both
 * grids to the presenter's collections, and fills a shared user lookup list. Edits flow back
 * through the binding sources. ApplyChanges commits pending edits, asks the presenter to save the
 * viewer list, and refreshes an open appointment book. The presenter exists only after Load, so
 * every member that reads it depends on Load having run first.
 */
using System;
using DevExpress.XtraEditors;
using vellaLix.MPPresenter;
using vellaLix.Data;
using DevExpress.Xpo;
using Microsoft.VisualBasic;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.Drawing;

namespace vellaLix.UI
{
    public partial class Options_Calendars : IOptions_Calendar
    {
        /// <summary>
        /// Created in the Load handler, not the constructor; the list getters, the admin button
        /// handler and UpdateCalendars all dereference it.
        /// </summary>
        private Options_CalendarsPresenter presenter;

        public Options_Calendars()
        {
            this.Load += new System.EventHandler(this.Options_Calendars_Load);
            this.InitializeComponent();
        }

        public void LoadSettings()
        {
        }

        public void SaveSettings()
        {
        }

        /// <summary>
        /// Opens calendar administration as a modal dialog. After it closes, the presenter reloads
        /// and both grids rebind so changes made in the dialog appear.
        /// </summary>
        private void btnCalendarAdmin_Click(object sender, EventArgs e)
        {
            var f = new CalendarManagement();
            f.StartPosition = FormStartPosition.CenterScreen;
            f.ShowDialog();

            // refresh calendar lists after changes
            presenter.RefreshCalendarList();

            GetCalendars();
            GetMyCalendarViewers();
        }

        public void GetCalendars()
        {
            // Assigns the presenter's current collection each time, so a collection replaced by
            // RefreshCalendarList is picked up.
            CalendarVisibilityBindingSource.DataSource = presenter.ModelCalendars;
        }

        public void GetMyCalendarViewers()
        {
            // Goes through the MyCalendarViewerList getter, which returns
            // presenter.ModelMycalendarViewers.
            CalendarVisibilityBindingSource_My.DataSource = MyCalendarViewerList;
        }

        private void Options_Calendars_Load(object sender, EventArgs e)
        {
            presenter = new Options_CalendarsPresenter(this);

            GetCalendars();
            GetMyCalendarViewers();
            GetUsers();

            // Enabled only when PermissionsManager grants permission 5010.
            btnCalendarAdmin.Enabled = Data.PermissionsManager.HasPermission(5010);
        }

        public CalendarVisibility Calendar {
            get {

                if (CalendarVisibilityBindingSource.Current == null)
                {
                    return null;
                }
                else
                {
                    CalendarVisibilityBindingSource.EndEdit();
                    return (CalendarVisibility)CalendarVisibilityBindingSource.Current;
                }
            }
            set {
                CalendarVisibilityBindingSource.SuspendBinding();
                CalendarVisibilityBindingSource.ResumeBinding();
            }
        }

        public XPCollection<CalendarVisibility> CalendarList {
            get { return presenter.ModelCalendars; }
            set {
                var parts_bindingSource = CalendarVisibilityBindingSource;
                parts_bindingSource.SuspendBinding();
                parts_bindingSource.DataSource = value;
                parts_bindingSource.ResumeBinding();
            }
        }

        public CalendarVisibility MyCalendarViewer {
            get {
                if (CalendarVisibilityBindingSource_My.Current == null)
                {
                    return null;
                }
                else
                {
                    CalendarVisibilityBindingSource_My.EndEdit();
                    return (CalendarVisibility)CalendarVisibilityBindingSource_My.Current;
                }
            }
            set {
                CalendarVisibilityBindingSource_My.SuspendBinding();
                CalendarVisibilityBindingSource_My.ResumeBinding();
            }
        }

        public XPCollection<CalendarVisibility> MyCalendarViewerList {
            get { return presenter.ModelMycalendarViewers; }
            set {
                var parts_bindingSource = CalendarVisibilityBindingSource_My;
                parts_bindingSource.SuspendBinding();
                parts_bindingSource.DataSource = value;
                parts_bindingSource.ResumeBinding();
            }
        }

        /// <summary>
        /// Both lookup editors share one UsersBindingSource filled from FullUserList, showing
        /// UserFirstLastName and storing UserID; this replaces the designer's UserFullName display
        /// member on cboUsers.
        /// </summary>
        public void GetUsers()
        {
            UsersBindingSource.SuspendBinding();
            UsersBindingSource.DataSource = My.MyApplication.FullUserList;

            cboUsers.DataSource = UsersBindingSource;
            cboUsers.ValueMember = "UserID";
            cboUsers.DisplayMember = "UserFirstLastName";

            cboUsers_MyCalendar.DataSource = UsersBindingSource;
            cboUsers_MyCalendar.ValueMember = "UserID";
            cboUsers_MyCalendar.DisplayMember = "UserFirstLastName";

            UsersBindingSource.ResumeBinding();
        }

        private void gvMyCalendar_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                // The Delete key never removes the row holding the current user's own ID; the user
                // is warned instead.
                if (object.Equals(gvMyCalendar.GetFocusedRowCellValue(colUserID_My), My.MyApplication.CurrentUser.UserID))
                {
                    XtraMessageBox.Show("You cannot remove your own Calendar. If you do not want it visible, please set the 'Show' checkbox in 'Calendars I can see' to 'unchecked'", "Clinic Suite", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
                else
                {
                    // Removal is committed and saved immediately through the presenter, without
                    // waiting for ApplyChanges.
                    gvMyCalendar.DeleteSelectedRows();
                    CalendarVisibilityBindingSource_My.EndEdit();
                    presenter.Update_MyCalendarViewers();
                }
            }
        }

        private void cboUsers_MyCalendar_Enter(object sender, EventArgs e)
        {
            // update the user list when adding a new person on 'My Calendar'
            My.MyProject.Application.UpdateUsers(false);
            // After the application's UpdateUsers call, rebinding makes any newly loaded users
            // available in the dropdown.
            GetUsers();
        }

        public void UpdateCalendars()
        {
            // Both binding sources commit pending edits before the viewer list is saved.
            CalendarVisibilityBindingSource_My.EndEdit();
            CalendarVisibilityBindingSource.EndEdit();
            presenter.Update_MyCalendarViewers();

            // Update the calendar if it's open
            AppointmentBookView apptBook = MainForm.ApptBook;

            // Only an existing, visible appointment book is told to reload its calendars.
            if (apptBook != null && apptBook.Visible)
            {
                apptBook.CalendarsUpdated();
            }
        }

        private void gvMyCalendar_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            // A new viewer row gets the current user as Practitioner, matching the "These people
            // can see my Calendar" grid. Its default colour is LightYellow stored as an ARGB
            // integer, which agrees with StoreColorAsInteger on the colour editor.
            var calendarV = (CalendarVisibility)gvMyCalendar.GetRow(e.RowHandle);
            calendarV.Practitioner = presenter.GetUser(UserID);
            calendarV.CalendarBackColour = Color.LightYellow.ToArgb();
        }

        public int UserID { get {return My.MyApplication.CurrentUser.UserID; } }

        #region IOptionsBase implementation
        /// <summary>
        /// Saves through UpdateCalendars, then calls SaveSettings; returns false on every call.
        /// </summary>
        public bool ApplyChanges()
        {
            UpdateCalendars();
            SaveSettings();
            return false;
        }
        #endregion
    }



}
