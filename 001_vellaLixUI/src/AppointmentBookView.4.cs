/*
 * Handles the appointment book's notes grid, the appointment context-menu actions, the
 * IAppointmentBook properties the presenters read and set, consult-type colouring, and refresh and
 * sync. Many members reach the main window by casting Application.OpenForms["MainForm"], so they
 * depend on that form being open. Menu handlers act on _appointment, _aptSelected and Client,
 * which are set before the menu opens, and several set Client back to null when done. A reload
 * runs ReloadAppointments, then ReloadAppointmentsDirect, which ReloadInProgress guards; it calls
 * ManualUpdateAppointments(false) to fetch through the presenter, then refreshes the waiting list,
 * the notes and the practitioner schedules.
 */
#pragma warning disable 108
#pragma warning disable 114
using DevExpress.XtraScheduler.UI;
using BelteZa;
using vellaLix.Data;
using MPMYOB.Spend_Money;
using vellaLix.MPPresenter;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

using DevExpress.Utils.Menu;
using DevExpress.XtraEditors;
using DevExpress.XtraScheduler;
using DevExpress.Xpo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix;
using vellaLix.UI.My;
using vellaLix.Reporting;
using System.Net.Mail;
using DevExpress.XtraReports.UI;
using MYOB.AccountRight.SDK.Contracts.Version2.Sale;
using DevExpress.Services;


namespace vellaLix.UI
{
   public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IAppointmentBook, vellaLix.MPPresenter.IAppointmentsReminders, vellaLix.MPPresenter.IPractitionerSchedule
   {

      #region "Notes"

      /// <summary>
      /// Runs after the grid commits a row edit. The focused note's GUID falls back to an empty
      /// Guid when the cell is null, and the presenter then does the update.
      /// </summary>
      private void gvNotepad_RowUpdated(object sender, DevExpress.XtraGrid.Views.Base.RowObjectEventArgs e)
      {
         Guid noteGUID = (Guid)((Guid?)gvNotepad.GetFocusedRowCellValue(colNoteGUID) ?? new Guid());
         presenter.UpdateNotes();
      }

      /// <summary>
      /// Blocks editing only the IsPublic column, and only on an existing row whose UserID is not
      /// the current user's. The new-item row stays editable because its owner isn't set yet. The
      /// non-short-circuit &amp; evaluates all three conditions every time.
      /// </summary>
      private void gvNotepad_ShowingEditor(object sender, CancelEventArgs e)
      {
         //if note belonging to someone ele
         if ((Conversions.ToInteger(gvNotepad.GetFocusedRowCellValue(colUserID)) != MyApplication.CurrentUser.UserID) & !gvNotepad.IsNewItemRow(gvNotepad.FocusedRowHandle) & gvNotepad.FocusedColumn == colIsPublic)
            e.Cancel = true;
      }

      
      public bool SuspendNotesUpdate
      {
         get { return _SuspendNotesUpdate; }
         set { _SuspendNotesUpdate = value; }
      }

      #endregion

      /// <summary>
      /// Follows the date chosen in the main form's date navigator, so new notes and the book share
      /// that date. If no form named MainForm is open, the lookup yields null and the member access
      /// throws.
      /// </summary>
      public DateTime SelectedDate
      {
         get
         {
                return ((MainForm)MyProject.Application.OpenForms["MainForm"]).DateNavigator1.DateTime;
            }
      }

      /// <summary>
      /// Opens a modal note dialog for SelectedDate, then runs the Basic sync group. The reload
      /// after the sync picks up notes that the sync brought in as well as the one just created.
      /// </summary>
      private void btnNewNote_Click(object sender, EventArgs e)
      {
         using (NewNoteView nvw = new NewNoteView(SelectedDate))
         {
            if (nvw.ShowDialog() == DialogResult.OK)
            {
               LoadNotes();
            }
         }
         ((MainForm)MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Basic);
         LoadNotes();
      }

      /// <summary>
      /// Notes load before the quick-view calendar.
      /// </summary>
      public void LoadQuickView()
      {
         LoadNotes();
         LoadQuickViewCalendar();
      }

      /// <summary>
      /// The menu item's Tag picks the action: "Goto" opens the existing invoice and "Create" makes
      /// a new one. A null Tag becomes "" through ??, and it and any other value fall through and
      /// do nothing. Client is cleared in every case.
      /// </summary>
      private void mnuItmCreateInvoice_Click(object sender, EventArgs e)
      {
         switch (Conversions.ToString(mnuItmCreateInvoice.Tag) ?? "")
         {
            case "Goto":
               {
                  GotoInvoice();
                  break;
               }

            case "Create":
               {
                  CreateInvoice();
                  break;
               }
         }
         this.Client = null;
      }

      /// <summary>
      /// Works only when GetInvoiceView returns true. The presenter stores the appointment's GL
      /// GUID in AppointmentGLGUID, and Guid.Empty there means no linked record, so it warns and
      /// stops. The invoice form is activated only if LoadGLRecord reports success.
      /// </summary>
      private void GotoInvoice()
      {
         if (((MainForm)MyProject.Application.OpenForms["MainForm"]).GetInvoiceView())
         {
            if (!IsAppointmentInvoiced(_appointment))
            {
                XtraMessageBox.Show("Invoice not found. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not found", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }

            presenter.GetAppointmentGLGuid(_appointment.AppointmentGUID);
            if (presenter.AppointmentGLGUID.Equals(Guid.Empty)) { DevExpress.XtraEditors.XtraMessageBox.Show("Invoice ID not recognised. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not recognised", MessageBoxButtons.OK, MessageBoxIcon.Warning); return; }

            if (((InvoiceMasterForm)MyProject.Application.OpenForms["InvoiceMasterForm"]).LoadGLRecord(presenter.AppointmentGLGUID.ToString()))
               ((InvoiceMasterForm)MyProject.Application.OpenForms["InvoiceMasterForm"]).Activate();

         }
      }

      /// <summary>
      /// Needs a loaded appointment with an item GUID before anything else happens.
      /// </summary>
      private void CreateInvoice()
      {
         if (_appointment == null || Information.IsNothing(_appointment.AppointmentItemGUID))
         {
                XtraMessageBox.Show("No Consultation Type selected for this Appointment.  Cannot automatically create an Invoice.", "Consultation Type not selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            return;
         }

         // stop invoicing future appointments
         var days = Conversions.ToLong(DateAndTime.DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateAndTime.Today, _appointment.AppointmentDate, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1));
         // DateDiff counts whole days from today to the appointment date. Today or tomorrow gives
         // 0 or 1 and goes straight through, a past date is negative and goes through too, and an
         // appointment three days out gives 3, which needs OK to go on.
         if (days > 1)
         {
            if (XtraMessageBox.Show(string.Format("{0}{1}OK to Continue, Cancel to stop.", $"The Appointment you are about to Invoice is {days} days from today.", Environment.NewLine), "Warning - future Appointment Selected", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) == DialogResult.Cancel) return;
         }

         // This dialog for the appointment's client chooses whether the client or a third party is
         // billed. Only OK passes that choice, with the third party's GUID, on to create the
         // invoice.
         using (var crtinv = new CreateInvoice(_appointment.Client.ClientGUID))
         {
            crtinv.StartPosition = FormStartPosition.CenterParent;
            if (crtinv.ShowDialog() == DialogResult.OK)
            {
               var ClientOrThirdParty = crtinv.ClientOrThirdPartyInvoice;
               var ThirdPartyGuid = crtinv.ThirdPartyGUID;
               CreateAppointmentInvoice(ClientOrThirdParty, ThirdPartyGuid);
            }
         }
      }

      /// <summary>
      /// Acts only when a scheduler appointment is selected, _appointmentGUID is not the default
      /// Guid, and the appointment has custom fields. If any check fails nothing happens and no
      /// message is shown. The invoice form gets the data-layer Appointment, not the scheduler
      /// object.
      /// </summary>
      private void CreateAppointmentInvoice(ApplicationEnums.ClientType ClientOrThirdParty, Guid thirdPartyGuid)
      {
         if (_aptSelected != null)
         {
            if ((_appointmentGUID != default(Guid)) & _aptSelected.CustomFields != null)
            {
               if (((MainForm)MyProject.Application.OpenForms["MainForm"]).GetInvoiceView())
               {
                  ((InvoiceMasterForm)MyProject.Application.OpenForms["InvoiceMasterForm"]).Activate();
                  ((InvoiceMasterForm)MyProject.Application.OpenForms["InvoiceMasterForm"]).CreateAppointmentInvoice(Appointment, ClientOrThirdParty, thirdPartyGuid);
               }
            }
         }
      }

      /// <summary>
      /// For a client's first appointment the user chooses: Yes opens the introductory letter, No
      /// opens the standard appointment letter, and Cancel returns at once, so Client is not
      /// cleared on that path. Any other client goes straight to the standard letter.
      /// </summary>
      private void mnuItmPrintAppointmentLetter_Click(object sender, EventArgs e)
      {
         if (AppointmentBookPresenter.IsFirstAppointment(Client.ClientGUID))
         {
            switch (XtraMessageBox.Show(string.Format("This appears to be {0}'s first Appointment.\r\nDo you want to print the Practices Introductory Letter?", ClientFirstLastName), "Introductory Letter?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1))
            {
               case DialogResult.Cancel:
                  {
                     return;
                  }

               case DialogResult.Yes:
                  {

                     TemplateEditorDX Editor = new TemplateEditorDX("Intro Letter", Client.ClientGUID, AppointmentGUID);
                     Editor.Show();

                     // The editor is opened modeless, so the letter is flagged as sent, with the
                     // current time, as soon as the editor opens, not once it is printed.
                     _aptSelected.CustomFields["AppointmentConfirmationLetterSent"] = true;
                     _aptSelected.CustomFields["AppointmentConfirmationLetterDate"] = DateTime.Now;

                     break;
                  }

               case DialogResult.No:
                  {
                     PrintAppointmentLetter();
                     break;
                  }

               default:
                  {
                     break;
                  }
            }
         }
         else
         {
            PrintAppointmentLetter();
         }
         this.Client = null;

      }

      /// <summary>
      /// Shared by the No answer and by clients who have had earlier appointments. It opens the
      /// template and sets the same sent flag and timestamp as the introductory path.
      /// </summary>
      private void PrintAppointmentLetter()
      {
         TemplateEditorDX Editor = new TemplateEditorDX("Appointment Letter", Client.ClientGUID, AppointmentGUID);
         Editor.Show();

         _aptSelected.CustomFields["AppointmentConfirmationLetterSent"] = true;
         _aptSelected.CustomFields["AppointmentConfirmationLetterDate"] = DateTime.Now;
         
      }

      #region IAppointmentBook Implemation

      /// <summary>
      /// The getter takes the main form's list lazily, on first read while the field is null.
      /// </summary>
      public XPCollection<Data.Locations> LocationList
      {
         get
         {
            if (Information.IsNothing(_locationList))
            {
               _locationList = ((MainForm)MyProject.Application.OpenForms["MainForm"]).LocationList;
            }

            return _locationList;
         }

         // The setter binds the locations to the scheduler's labels and rebuilds the location
         // checklist in collection order, with LocationID as the value and Location as the text.
         // An empty collection leaves the list cleared, and a null value throws at Count.
         set
         {
            _locationList = value;
            schAppointments.LabelsDataSource = _locationList;

            var locationChecks = ddLocations;
            locationChecks.Items.Clear();

            int numLocations = _locationList.Count;
            if (numLocations > 0)
            {
               for (int i = 0, loopTo = unchecked(numLocations - 1); i <= loopTo; i++)
               {
                  vellaLix.Data.Locations state = _locationList[i];
                  string locationDescr = state.Location;
                  locationChecks.Items.Add(state.LocationID, locationDescr);
               }
            }

            locationChecks = null;
         }
      }

      public XPCollection<Data.AppointmentStatus> StatusList
      {
         get
         {
            return _statusList;
         }

         // Assigning the list also rebinds the scheduler's status source.
         set
         {
            _statusList = value;
            schAppointments.StatusDataSource = _statusList;
         }
      }

      /// <summary>
      /// InputBox returns "" when the user cancels or enters nothing, and then nothing is saved.
      /// The presenter takes the client by ref and may replace it, so the result is written back to
      /// Client. The caller gets the raw input, and "" means no address was given.
      /// </summary>
      public string GetEmailAddress()
      {
         // check for valid email address
         var email = Interaction.InputBox("This Client does not have an Email address registered\r\nPlease enter one below before continuing.", "Email Address required");
         if (email != "")
         {
            var client = Client;
            presenter.AddEmailAddress(ref client, email);
            Client = client;
         }
         return email;
      }

      /// <summary>
      /// Same prompt as the email version, but the client is passed by value and not reassigned
      /// here. An empty answer skips saving and is returned as "".
      /// </summary>
      public string GetMobileNumber()
      {
         var requiredNumber = Interaction.InputBox("This Client does not have an Mobile number registered\r\nPlease enter one below before continuing.", "Mobile Phone number required");
         if (requiredNumber != "")
         {
            presenter.AddMobileNumber(Client, requiredNumber);
         }
         return requiredNumber;
      }

      public bool SendEmailOverride()
      {
         // where this is true : the user will be asked for a valid email address if the client does not have one.
         return false;
      }

      public string SendFromEmailAddress
      {
         get
         {
            return MyApplication.MPS.UserEmailAddress;
         }
      }

      public bool SendSMSOverride()
      {
         // where this is true : the user will be asked for a valid sms number if the client does not have one.
         return false;
      }

      public string UserName
      {
         get
         {
            return ((MainForm)MyProject.Application.OpenForms["MainForm"]).UserName;
         }
      }

      /// <summary>
      /// The data-layer appointment that the invoice and letter actions read.
      /// </summary>
      public Data.Appointments Appointment
      {
         get
         {
            return _appointment;
         }

         set
         {
            _appointment = value;
         }
      }

      private Data.AppointmentReminder _AppointmentReminder;
      public Data.AppointmentReminder AppointmentReminder
      {
         get
         {
            return _AppointmentReminder;
         }

         set
         {
            _AppointmentReminder = value;
         }
      }

      /// <summary>
      /// Binds the same collection to three lookups: the enabled and disabled client drop-downs and
      /// the grid repository editor. Each uses ClientGUID as its value, and the
      /// MPS.ClientNameLastFirst setting picks which name order is shown.
      /// </summary>
      public ICollection<Data.UserVisibleClientList> ClientList
      {
         set
         {
            
            ddClient.DataSource = value;
            ddClient.ValueMember = "ClientGUID";
            
            if (MPS.ClientNameLastFirst)
            {
               ddClient.DisplayMember = "ClientLastFirstName";
               ddClient.Columns["ClientFirstLastName"].Visible = false;
            }
            else
            {
               ddClient.DisplayMember = "ClientFirstLastName";
               ddClient.Columns["ClientLastFirstName"].Visible = false;
            }
            ddClient.ForceInitialize();

            ddClientDisabled.DataSource = value;
            ddClientDisabled.ValueMember = "ClientGUID";

            if (MPS.ClientNameLastFirst)
            {
               ddClientDisabled.DisplayMember = "ClientLastFirstName";
               ddClient.Columns["ClientFirstLastName"].Visible = false;
            }
            else
            {
               ddClientDisabled.DisplayMember = "ClientFirstLastName";
               ddClient.Columns["ClientLastFirstName"].Visible = false;
            }
            ddClientDisabled.ForceInitialize();

            repoLUClient.DataSource = value;
            repoLUClient.ValueMember = "ClientGUID";
            
            if (MPS.ClientNameLastFirst)
            {
               repoLUClient.DisplayMember = "ClientLastFirstName";
               ddClient.Columns["ClientFirstLastName"].Visible = false;
            }
            else
            {
               repoLUClient.DisplayMember = "ClientFirstLastName";
               ddClient.Columns["ClientLastFirstName"].Visible = false;
            }
            repoLUClient.ForceInitialize();
         }
      }

      public XPCollection<Data.Users> PractitionerList
      {
         // Binds one user collection to three editors, each keyed by UserID and showing
         // UserFirstLastName.
         set
         {
            // repository for Appointment creation
            ddPractitionerID.DataSource = value;
            ddPractitionerID.ValueMember = "UserID";
            ddPractitionerID.DisplayMember = "UserFirstLastName";

            // search field
            ddPractitioners.DataSource = value;
            ddPractitioners.ValueMember = "UserID";
            ddPractitioners.DisplayMember = "UserFirstLastName";

            // repository for Appointment creation
            repoLUUser.DataSource = value;
            repoLUUser.ValueMember = "UserID";
            repoLUUser.DisplayMember = "UserFirstLastName";
         }
      }

      public string SMSHeader
      {
         get
         {
            return MyApplication.MPS.SMSHeader;
         }
      }

      public Data.Contacts SMSMessage
      {
         get
         {
            return default;
         }

         set
         {
         }
      }

      public XPCollection<Data.Contacts> SMSMessageList
      {
         get
         {
            return default;
         }

         set
         {
         }
      }

      public string SMSPassword
      {
         get
         {
            return MyApplication.MPS.SMSAUPassword;
         }
      }

      public DataTable SMSResultCodeList
      {
         set
         {
         }
      }

      public string SMSUsername
      {
         get
         {
            return MyApplication.MPS.SMSAUUsername;
         }
      }

      public string SMTPHostIDAddress
      {
         get
         {
            return MyApplication.MPS.SMTPServer;
         }
      }

      #endregion

      /// <summary>
      /// Asks for confirmation first, and a No returns before the wait cursor is set. The presenter
      /// sends with the MPS settings. On success the book reloads from the database and then syncs
      /// the Appointments group so the reminder's status shows. Any exception goes into an error
      /// box, and the cursor is restored on every path after the prompt.
      /// </summary>
      private void mnuItmSendClientEmailReminder_Click(object sender, EventArgs e)
      {
         try
         {
            if (XtraMessageBox.Show(string.Format("Send Email Reminder to {0}?", ClientFirstLastName), "Confirm Email Reminder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
               return;

            Cursor = Cursors.WaitCursor;

            if (presenterReminders.SendAppointmentEmail(MyApplication.MPS)) // the actual email sending code is in the presenter
            {
               XtraMessageBox.Show("Email successfully sent", "Email sent", MessageBoxButtons.OK, MessageBoxIcon.Information);
               ReloadAppointments();
               ManualUpdateAppointments(true);
            }
            else
            {
               XtraMessageBox.Show("Email send failed", "Email failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
         }
         catch (System.Exception ex)
         {
            XtraMessageBox.Show(string.Format("Error sending Email Reminder{0}{0}{1}", Environment.NewLine, ex.Message), "Email send failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
         }

         this.Cursor = Cursors.Default;
      }

      private void mnuItmSendClientSMSReminder_Click(object sender, EventArgs e)
      {
         try
         {
            if (XtraMessageBox.Show(string.Format("Send SMS Reminder to {0}?", ClientFirstLastName), "Confirm SMS Reminder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
               return;

            Cursor = Cursors.WaitCursor;

            string temp = "";
            // The presenter may write text back through the ref string.
            if (presenterReminders.SendAppointmentSMS(MyApplication.MPS, ApplicationEnums.ReminderType.AppointmentReminder, ref temp)) // the actual SMS sending code is in the presenter
            {
               XtraMessageBox.Show("SMS successfully sent", "SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information);
               ReloadAppointments();
               ManualUpdateAppointments(true);
            }
            else
            {
               XtraMessageBox.Show("SMS send failed", "SMS failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
         }
         catch (System.Exception ex)
         {
            string errorMessage = ex.Message;
            // Turns a DBNull read error into a hint about an empty field. For example, "Cannot get
            // value Mobile because it is DBNull" becomes "Please verify that the field [Mobile] is
            // not empty". The check ignores case but Replace is case-sensitive, so only messages
            // in this exact casing are rewritten.
            if (ex.Message.ToLower().Contains("Cannot get value".ToLower()) & ex.Message.ToLower().Contains("because it is DBNull".ToLower()))
            {
               errorMessage = ex.Message.Replace("Cannot get value ", "Please verify that the field [").Replace(" because it is DBNull", "] is not empty");
            }
            XtraMessageBox.Show(string.Format("Error sending SMS Reminder{0}{0}{1}", Environment.NewLine, errorMessage), "SMS send failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
         }
         this.Cursor = Cursors.Default;
         this.Client = null;
      }

      /// <summary>
      /// With RunSync true, the main form syncs the Appointments scope group. With false, only the
      /// presenter refetches, and load errors are shown to the user. The outer catch silently
      /// swallows anything else, such as a sync failure or a missing main form.
      /// </summary>
      public void ManualUpdateAppointments(bool RunSync)
      {
         // needs to only update the Calendar with new Appointments

         try
         {
            if (RunSync)
            {
               ((MainForm)MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Appointments);
            }
            else
            {
               try
               {
                  presenter.GetAppointments();
               }
               catch (System.Exception ex)
               {
                  XtraMessageBox.Show(string.Format("Error loading appointments :{0}{1}", Environment.NewLine, ex.Message), My.Resources.Resources.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error);
               }
            }
         }
         catch (System.Exception)
         {
         }
      }

      /// <summary>
      /// Maps a scheduler appointment to the data row bound to it in the storage. A missing row
      /// gives null, and a row of another type throws at the cast.
      /// </summary>
      private Data.Appointments GetAppointment(Appointment appt)
      {
         // get the underlying object

         Data.Appointments apt;
         Data.Appointments objApt = (Data.Appointments)SchedulerStorage1.GetObjectRow(appt);
         if (objApt != null)
            apt = objApt;
         else
            apt = null;
         return apt;
      }

      /// <summary>
      /// Puts a changed occurrence back to its series pattern, but only when the appointment
      /// carries custom fields.
      /// </summary>
      private void mnuItmRestoreDefault_Click(object sender, EventArgs e)
      {
         if (_aptSelected.CustomFields != null)
            _aptSelected.RestoreOccurrence();
      }

      private void mnuItmEditSeries_Click(object sender, EventArgs e)
      {
         if (_aptSelected.CustomFields != null)
         {
            // Passing true opens the recurrence editor, so the whole series is edited rather than
            // this occurrence.
            schAppointments.ShowEditAppointmentForm(_aptSelected, true);
         }
      }

      /// <summary>
      /// Does anything only when a reminder is loaded. The presenter records the phone reminder,
      /// then the book reloads and syncs. Client is cleared either way.
      /// </summary>
      private void mnuItmSendClientPhoneReminder_Click(object sender, EventArgs e)
      {
         if (_AppointmentReminder is not null)
         {
            presenterReminders.SendAppointmentPhone();
            ReloadAppointments();
            ManualUpdateAppointments(true);
         }
         this.Client = null;
      }

      /// <summary>
      /// Maps a consultation item's GUID to an ARGB colour stored as an int.
      /// </summary>
      public Dictionary<Guid, int> ConsultColourList { get; set; }

      /// <summary>
      /// Returns -1 when there are no custom fields, no ItemGUID, or no entry in ConsultColourList.
      /// For example, an item mapped to -16776961 (0xFF0000FF) gives opaque blue. A stored -1 is
      /// opaque white and can't be told apart from the "no colour" result.
      /// </summary>
      private int GetApptBackColour(DevExpress.XtraScheduler.Drawing.AppointmentViewInfo aptviewinfo)
      {
         int result;
         if (aptviewinfo.Appointment.CustomFields == null || Information.IsNothing(aptviewinfo.Appointment.CustomFields["ItemGUID"]))
         {
            result = -1;
         }
         else
         {
            Guid ItemGUID = ((Data.Items)aptviewinfo.Appointment.CustomFields["ItemGUID"]).ItemGUID;
            if (this.ConsultColourList.ContainsKey(ItemGUID))
            {
               result = this.ConsultColourList[ItemGUID];
            }
            else
            {
               result = -1;
            }
         }
         return result;
      }

      /// <summary>
      /// Skips disposed appointments. Colour is applied only when UseConsultTypeColours is on and a
      /// mapped colour exists, and otherwise the scheduler's default background stays.
      /// </summary>
      private void schAppointments_AppointmentViewInfoCustomizing(object sender, AppointmentViewInfoCustomizingEventArgs e)
      {
         if (!e.ViewInfo.Appointment.IsDisposed)
         {
            if (MyApplication.MPS.UseConsultTypeColours)
            {
               int intARGB = -1;
               intARGB = this.GetApptBackColour(e.ViewInfo);
               if (intARGB != -1)
               {
                  e.ViewInfo.Appearance.BackColor = Color.FromArgb(intARGB);
               }
            }
         }

      }

      #region Synch and Refresh button
      private void barbtnitmSynchAppts_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
      {
         barbtnitmSyncAppts.Enabled = false; //prevents synching wrongly twice or more if an admin changes something that causes a conflict
         // The waiting list is saved before any reload, so pending edits aren't overwritten by
         // fresh data.
         SaveWaitList();
         // A caption of "Refresh" means a database-only reload plus outstanding balances and a
         // redraw. Any other caption runs a full Appointments sync. Notes reload in both cases.
         if ((barbtnitmSyncAppts.Caption ?? "") == ("Refresh"))
         {
            //reload the appointments from the database only
            ReloadAppointments();
            ReloadOutstandingBalanceInfo();

            this.schAppointments.Refresh();
         }
         else
         {

            //sync with the myOffice dbase
            ManualUpdateAppointments(true);
         }
         LoadNotes();
         barbtnitmSyncAppts.Enabled = true;
      }
      #endregion

      /// <summary>
      /// Passing false opens the single occurrence, not the recurrence editor.
      /// </summary>
      private void mnuItmOpenAppointment_Click(object sender, EventArgs e)
      {
         if (_aptSelected is object)
         {
            schAppointments.ShowEditAppointmentForm(_aptSelected, false);
         }
      }

      public void ReloadAppointments()
      {
         ReloadAppointmentsDirect();
      }

      /// <summary>
      /// ReloadInProgress makes a call that arrives during a reload return at once, for instance
      /// one started from the Application.DoEvents call below.
      /// </summary>
      public void ReloadAppointmentsDirect()
      {
         if (ReloadInProgress)
         {
            return;
         }
         ReloadInProgress = true;
         MyProject.Forms.MainForm.ShowNewWaitDialog("Refreshing Appointment Book...");

         var objForm = (MainForm)MyProject.Application.OpenForms["MainForm"];

         // When the state service disallows refresh, only the view layout is redrawn, the flag and
         // wait dialog are reset, and nothing is fetched.
         if (StateSvc.IsDataRefreshAllowed == false)
         {
            objForm.statBarLeft.Caption = "Refreshing Appointment Book...";
            this.schAppointments.ActiveView.LayoutChanged();
            ReloadInProgress = false;
            MyProject.Forms.MainForm.HideNewWaitDialog();
            objForm.statBarLeft.Caption = "Ready...";
            return;
         }

         // ReloadInProgress is cleared on both success and failure so later reloads aren't
         // blocked, and finally always hides the wait dialog. DoEvents lets the status caption
         // paint before the fetch.
         try
         {
            objForm.statBarLeft.Caption = "Refreshing Appointment Book...";
            Application.DoEvents();
            ManualUpdateAppointments(false);
            objForm.SetAppointmentsLastUpdated();
            CheckForNewAppointments();
            objForm.statBarLeft.Caption = "Ready...";
            ReloadInProgress = false;
         }
         catch (System.Exception)
         {
            ReloadInProgress = false;
         }
         finally
         {
            MyProject.Forms.MainForm.HideNewWaitDialog();
         }

         // These run after both a successful and a failed fetch, but not when refresh is
         // disallowed or a reload is already in progress.
         presenter.GetWaitingList();
         presenter.GetNotes();

         presenterPractitionerSchedule.GetSchedules();
      }

      private DevExpress.XtraScheduler.TimeInterval _OldInterval;
      /// <summary>
      /// A plain property with no checks; whatever interval is assigned is kept, including null.
      /// </summary>
      public DevExpress.XtraScheduler.TimeInterval OldInterval
      {
         get
         {
            return _OldInterval;
         }
         set
         {
            _OldInterval = value;
         }
      }

      private DevExpress.XtraScheduler.TimeInterval _CurrentInterval;
      public DevExpress.XtraScheduler.TimeInterval CurrentInterval
      {
         get
         {
            return _CurrentInterval;
         }
         set
         {
            _CurrentInterval = value;
         }
      }
   }
}
