using System;
using System.Windows.Forms;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraScheduler;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
	public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, MPPresenter.IAppointmentBook, MPPresenter.IAppointmentsReminders, MPPresenter.IPractitionerSchedule
    {
        private void AppointmentBook_Load(object sender, EventArgs e)
		{
			const bool bs = true;

            try
			{
				//Add any custom field mappings defined by the system.
				AddCustomFieldsMapping();
                SchedulerStorage1.EndUpdate();

                // Default Print options
                string fsPrintOptions = System.IO.Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString());

                try
                {
                    if (!System.IO.Directory.Exists(fsPrintOptions))
                        System.IO.Directory.CreateDirectory(fsPrintOptions);

                    string strPrint = fsPrintOptions + @"\printoptions.xml";

                    if (System.IO.File.Exists(strPrint) == true)
                        schAppointments.PrintStyles.FromXml(strPrint, @"Bp Allied");
                }
                catch (Exception ex)
                {
                    if (System.IO.File.Exists(fsPrintOptions + @"\printoptions.xml") == true)
                        System.IO.File.Delete(fsPrintOptions + @"\printoptions.xml");
                }

                schAppointments.OptionsView.ToolTipVisibility = ToolTipVisibility.Never;

                if (string.IsNullOrEmpty(My.MyApplication.MPS.RemoteDocumentPath))
					SetNetworkSaveLocation();


                // Refresh button setup to Refresh....
                if (My.MyApplication.MPS.ComputerSyncs == false)
				{
                    barbtnitmSyncAppts.Caption = "Refresh";                    
					grpRefresh.Text = "Refresh";

					barbtnitmSyncAppts.Appearance.Options.UseFont = false;
					barbtnitmSyncAppts.Appearance.Options.UseForeColor = false;

					// create the super tip
					DevExpress.Utils.SuperToolTip superToolTip6 = new DevExpress.Utils.SuperToolTip();
					DevExpress.Utils.ToolTipTitleItem toolTipTitleItem31 = new DevExpress.Utils.ToolTipTitleItem();
					DevExpress.Utils.ToolTipItem toolTipItem31 = new DevExpress.Utils.ToolTipItem();

					toolTipTitleItem31.Appearance.Image = My.Resources.Resources.calendar_reload_16;
					toolTipTitleItem31.Appearance.Options.UseImage = true;

					toolTipTitleItem31.Image = My.Resources.Resources.calendar_reload_16;
					toolTipTitleItem31.Text = "Refresh Appointments";

					toolTipItem31.LeftIndent = 6;

					toolTipItem31.Text = "Refresh your Appointment book entries against the Database Server.";

				    superToolTip6.Items.Add(toolTipTitleItem31);
				    superToolTip6.Items.Add(toolTipItem31);

					barbtnitmSyncAppts.SuperTip = superToolTip6;
				}

                // Disable Edit on double click
                schAppointments.OptionsCustomization.AllowInplaceEditor = UsedAppointmentType.None;

                schAppointments.EndUpdate();
                schAppointments.ActiveViewType = (DevExpress.XtraScheduler.SchedulerViewType)My.MyApplication.MPS.CalendarTimespanDefault;

                SetRulerTimeInterval();

                // Outlook Button Visibility
                bool oOutlookFolder = false;
                try
                {
                    if (My.MyProject.Computer.Registry.LocalMachine.OpenSubKey(@"Software\Microsoft\Windows\CurrentVersion\App Paths\OUTLOOK.EXE") != null)
                        oOutlookFolder = true;
                }
                finally
                {
                    My.MyProject.Computer.Registry.LocalMachine.Close();

                    if (oOutlookFolder == bs)
                        barbtnitmOutlookExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Always;
                    else
                        barbtnitmOutlookExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                }

                // Check Show Available Only - not being picked up till now...
                chkShowAvailableOnly.Checked = My.MyApplication.MPS.ShowAvailablePractitionersOnly;

                _defaultLayout = new System.IO.MemoryStream();
                DockManager1.ForceInitialize();
                DockManager1.SaveLayoutToStream(_defaultLayout);
                DockManager1.RestoreLayoutFromRegistry(regKeyAppointmentBookLayout);

                // Remember the initial layouts
                _defaultSchedulerLayout = new System.IO.MemoryStream();
                schAppointments.SaveLayoutToStream(_defaultSchedulerLayout);
                schAppointments.RestoreLayoutFromRegistry(regKeySchedulerLayout);

                _defaultClientTasksLayout = new System.IO.MemoryStream();
                gvClientTasks.SaveLayoutToStream(_defaultClientTasksLayout);
                gvClientTasks.RestoreLayoutFromRegistry(regKeyClientTasksLayout);

                _defaultMyTasksLayout = new System.IO.MemoryStream();
                gvMyTasks.SaveLayoutToStream(_defaultMyTasksLayout);
                gvMyTasks.RestoreLayoutFromRegistry(regKeyMyTasksLayout);


                _defaultLayout = null;
                _defaultClientTasksLayout = null;
                _defaultMyTasksLayout = null;
                _defaultSchedulerLayout = null;

                try
                {
                    DockManager1.Panels[dockPanelPractitioners.Name].Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide;
                    DockManager1.Panels[dockPanelIncomingMessages.Name].Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide;
                }
                catch (Exception exc)
                {
                    throw;
                }

                // Online Bookings Status
                var bindingSource = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<int, string>>()
                {
                    new System.Collections.Generic.KeyValuePair<int, string>(2, "Booking"),
                    new System.Collections.Generic.KeyValuePair<int, string>(5, "Cancellation")
                };
                lueOnlineBookingStatusID.DataSource = bindingSource;
                lueOnlineBookingStatusID.ValueMember = "Key";
                lueOnlineBookingStatusID.DisplayMember = "Value";

                if (My.MyApplication.MPS.ShowCalendarNavigationTabs)
                    schAppointments.OptionsView.NavigationButtons.Visibility = NavigationButtonVisibility.Auto;
                else
                    schAppointments.OptionsView.NavigationButtons.Visibility = NavigationButtonVisibility.Never;

                LoadQuickView();

                //Get Show Only Workhours & Show Only Available Practitioners
                schAppointments.DayView.ShowWorkTimeOnly = My.MyApplication.MPS.DisplayWorkHoursOnly;
                schAppointments.WorkWeekView.ShowWorkTimeOnly = My.MyApplication.MPS.DisplayWorkHoursOnly;

                SwitchShowWorkTimeOnlyItem1.Checked = My.MyApplication.MPS.DisplayWorkHoursOnly;
                chkShowAvailableOnly.Checked = My.MyApplication.MPS.ShowAvailablePractitionersOnly;

                schAppointments.DayView.ShowAllDayArea = !My.MyApplication.MPS.ShowAllDayAppointmentsInTimeCells;
                schAppointments.DayView.ShowAllAppointmentsAtTimeCells = My.MyApplication.MPS.ShowAllDayAppointmentsInTimeCells;

                schAppointments.WorkWeekView.ShowAllDayArea = !My.MyApplication.MPS.ShowAllDayAppointmentsInTimeCells;
                schAppointments.WorkWeekView.ShowAllAppointmentsAtTimeCells = My.MyApplication.MPS.ShowAllDayAppointmentsInTimeCells;

                //Calendar List SEttings
                CalendarsUpdated();
                this.ResourcesCheckedListBoxControl1.ItemCheck += CalendarListCheckedListBoxControl_ItemCheck;

                if (My.MyApplication.MPS.WorkWeekIncSaturday)
                    this.schAppointments.WorkDays.Add(WeekDays.Saturday);
                if (My.MyApplication.MPS.WorkWeekIncSunday)
                    this.schAppointments.WorkDays.Add(WeekDays.Sunday);

                SendEmailAlertControl = new DevExpress.XtraBars.Alerter.AlertControl();
                SendEmailAlertControl.FormMaxCount = 7;
                SendEmailAlertControl.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.FadeIn;
                SendEmailAlertControl.Images = this.ImageCollection1;
                SendEmailAlertControl.PopupMenu = this.SendEmailAlertPopupMenu;
                SendEmailAlertControl.ShowPinButton = true;
                SendEmailAlertControl.AutoHeight = true;
                SendEmailAlertControl.AutoFormDelay = 5000;

                if (My.MyApplication.MPS.ShowOutlookHolidaysInAppointmentBook)
                    LoadHolidays();

                LoadArgusFolderWatcher();

                schAppointments.OptionsView.EnableAnimation = false;

                schAppointments.ActiveView.ResourcesPerPage = 0;
                int c = PractitionerNavButtonLoad();

                schAppointments.ActiveView.ResourcesPerPage = c;

                schAppointments.GoToToday();

                SchedulerStorage1.FilterResource += SchedulerStorage1_FilterResource;
                SchedulerStorage1.FetchAppointments += SchedulerStorage1_FetchAppointments;
            }
            catch (Exception ex)
			{
				My.MyProject.Application.ReportException(ex);
				DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error on Appt Book Load", MessageBoxButtons.OK,MessageBoxIcon.Error);
			}

		}

        private void SchedulerStorage1_AppointmentChanging(object sender, DevExpress.XtraScheduler.PersistentObjectCancelEventArgs e)
		{
			if (!Information.IsNothing(e.Object) && e.Object is DevExpress.XtraScheduler.Appointment)
			{
				var apt = (DevExpress.XtraScheduler.Appointment)e.Object;

				if (ApptInPast(apt) && apt.CustomFields != null && !Conversions.ToBoolean(apt.CustomFields["AppointmentCancelled"]) && My.MyApplication.MPS.AllowPostDatedAppointments == false)
				{
					DevExpress.XtraEditors.XtraMessageBox.Show("Cannot alter Or delete past appointments.", "Appointment occurred in the past", MessageBoxButtons.OK,MessageBoxIcon.Information);
					e.Cancel = true;
					return;
				}

				if (!StateSvc.IsPopupMenuOpened)
				{
					int practitioner = Conversions.ToInteger(apt.ResourceId);

					// Validate start/end times are valid - NOTE: should be done in XtraScheduler events but this is the only way I have been able to get it to work
                    DateTime sDate = apt.Start.Date;
                    DateTime eDate = Microsoft.VisualBasic.DateAndTime.DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1.0, sDate);

					int totalValid = 0;

					var avAppointments = AvailableHoursSchedulerStorage.GetAppointments(sDate, eDate, true);

					foreach (DevExpress.XtraScheduler.Appointment av in avAppointments)
					{
						if (av.ResourceId.Equals(practitioner) && vellaLix.MPPresenter.AppointmentTimeValidator.IsAppointmentTimeValid(apt.Start, apt.End, av.Start, av.End))
						{
							totalValid += 1;
                            break;
						}
					}

					//if total = 0 then times are not valid - prompt
					if (totalValid == 0 && !TimeChecked)
					{
						TimeChecked = false;
						string msg = "The Appointment time falls outside the specified Working Hours.{0}{0}Do you wish to continue with these Times?{0}Start :  {1}{0}End : {2}";

						if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format(msg, "\r\n", apt.Start.ToShortTimeString(), apt.End.ToShortTimeString()), "Validate Start/End Times", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) != DialogResult.Yes)
						{
							e.Cancel = true;
							return;
						}
					}
				}

				ProcessCancelledReset(apt);

				ProcessReminderReset(apt);
			}
			else
			{
				OriginalPractitioner = -1;
			}

		}

        private void ProcessCancelledReset(DevExpress.XtraScheduler.Appointment apt)
		{

			RemindersUpdated = string.Empty;

			//Cancellation Reset
			if (apt != null && apt.CustomFields != null && apt.CustomFields["AppointmentTypeID"].Equals(1) && Conversions.ToBoolean(apt.CustomFields["AppointmentCancelled"]))
			{

				System.Text.StringBuilder reminder = new System.Text.StringBuilder();

				//Cancel any SMS Reminders
				vellaLix.Data.AppointmentReminder aptReminder = (GetAppointment(apt)).AppointmentReminder.get_Object(0);

				if (!Information.IsNothing(aptReminder))
				{

					if (aptReminder.AppointmentSMSReminder)
					{
						aptReminder.AppointmentSMSReminder = false;
						reminder.AppendLine("SMS Reminder Cancelled");
					}

					//Cancel any Email Reminders
					if (aptReminder.AppointmentEmailReminder)
					{
						aptReminder.AppointmentEmailReminder = false;
						reminder.AppendLine("Email Reminder Cancelled");
					}

					//Cancel any Phone Reminders
					if (aptReminder.AppointmentPhoneReminder)
					{
						aptReminder.AppointmentPhoneReminder = false;
						reminder.AppendLine("Phone Reminder Cancelled");
					}
				}

				// Cancel any Confirmation Letter reminders
				if (Conversions.ToBoolean(apt.CustomFields["AppointmentConfirmationLetter"]))
				{

					apt.CustomFields["AppointmentConfirmationLetter"] = false;
					reminder.AppendLine("Letter Reminder Cancelled");
				}

				RemindersUpdated = reminder.ToString();
			}
		}

        private void ProcessReminderReset(DevExpress.XtraScheduler.Appointment apt)
		{
			if (apt != null && apt.CustomFields != null)
			{
				if (apt.CustomFields["AppointmentTypeID"].Equals(1))
				{
					//Reminder Resets
					if (DateTime.Compare(apt.Start, DateTime.Now) > 0)
					{
						var row = (vellaLix.Data.Appointments)apt.GetRow(SchedulerStorage1);

						if (!Information.IsNothing(row))
						{
							if (DateTime.Compare(apt.Start, row.AppointmentStartTime) != 0 || DateTime.Compare(apt.End, row.AppointmentEndTime) != 0)
							{
								System.Text.StringBuilder reminder = new System.Text.StringBuilder();

								reminder.AppendLine(RemindersUpdated);

								vellaLix.Data.Appointments myApt = GetAppointment(apt);

								if (!Information.IsNothing(myApt.AppointmentReminder) && myApt.AppointmentReminder.Count > 0)
								{
									vellaLix.Data.AppointmentReminder aptReminders = (GetAppointment(apt)).AppointmentReminder.get_Object(0);

									if (!Information.IsNothing(aptReminders))
									{
										//Reset SMS Reminder Sent
										if (aptReminders.AppointmentSMSReminderSent)
										{
											aptReminders.AppointmentSMSReminderSent = false;
											reminder.AppendLine("SMS Reminder");
										}

										//Reset Email Reminder Sent
										if (aptReminders.AppointmentEmailReminderSent)
										{
											aptReminders.AppointmentEmailReminderSent = false;
											reminder.AppendLine("Email Reminder");
										}

										//Reset Phone Reminder Sent
										if (aptReminders.AppointmentPhoneReminderSent)
										{
											aptReminders.AppointmentPhoneReminderSent = false;
											reminder.AppendLine("Phone Reminder");
										}
									}

									// Confirmation Letter
									if (Conversions.ToBoolean(apt.CustomFields["AppointmentConfirmationLetterSent"]))
									{
										apt.CustomFields["AppointmentConfirmationLetterSent"] = false;
										reminder.AppendLine("Confirmation Letter Reminder");
									}
								}

								RemindersUpdated = reminder.ToString();
							}
						}
					}

					ShowRemindersUpdated(apt);
				}
			}

		}

        private void ShowRemindersUpdated(DevExpress.XtraScheduler.Appointment apt)
		{
			if (Operators.CompareString(Microsoft.VisualBasic.Strings.Replace(RemindersUpdated, "\r\n", string.Empty), string.Empty, false) != 0)
			{
				if (RemindersUpdated.Contains("Cancelled"))
					DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Appointment cancelled.{0}{0}{1}", "\r\n", Microsoft.VisualBasic.Strings.Trim(RemindersUpdated)), "Appointment cancelled", MessageBoxButtons.OK,MessageBoxIcon.Information);
				else if (Conversions.ToInteger(apt.CustomFields["AppointmentTypeID"]) == 1)
					DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Appointment times have changed - Reminder/s need to be re-sent.{0}{0}{1}", "\r\n", Microsoft.VisualBasic.Strings.Trim(RemindersUpdated)), "Appointment changed", MessageBoxButtons.OK,MessageBoxIcon.Information);

				RemindersUpdated = string.Empty;
			}

		}

        private bool ApptInPast(DevExpress.XtraScheduler.Appointment apt)
		{
            bool rtn;

			if (DateTime.Compare(apt.Start, DateTime.Now) < 0 & !apt.IsRecurring)
				rtn = true;
			else
				rtn = false;

            return rtn;
		}


        private void SchedulerStorage1_AppointmentsDeleted(object sender, DevExpress.XtraScheduler.PersistentObjectsEventArgs e)
		{
			My.MyProject.Forms.MainForm.ShowNewWaitDialog("Removing associated Consult record...");

            DevExpress.Xpo.Session xpoSession = new DevExpress.Xpo.Session(DevExpress.Xpo.XpoDefault.DataLayer);

			Notification_Appointment = (DevExpress.XtraScheduler.Appointment)e.Objects[0];
			Notification_Practitioner = (vellaLix.Data.Users)xpoSession.FindObject(typeof(vellaLix.Data.Users), DevExpress.Data.Filtering.CriteriaOperator.Parse("[UserID] = ?", ((DevExpress.XtraScheduler.Appointment)e.Objects[0]).ResourceId));

			if (Notification_Practitioner.SendEmailOnAppointmentChanges)
			{
				Notification_Location = (vellaLix.Data.Locations)xpoSession.FindObject(typeof(vellaLix.Data.Locations), DevExpress.Data.Filtering.CriteriaOperator.Parse("[LocationID] = ?", Notification_Appointment.LabelKey));
				TypeOfAppointmentChange = MPPresenter.AppointmentBookPresenter.AppointmentChangeType.Cancel;
				_bgwSendEmailNotification = new System.ComponentModel.BackgroundWorker();
				_bgwSendEmailNotification.RunWorkerAsync();
			}

			My.MyProject.Forms.MainForm.HideNewWaitDialog();

			My.MyProject.Forms.MainForm.ShowNewWaitDialog("Updating Appointment Book...");

			try
			{
				UpdateAppointments(true);
			}
			catch (Exception ex)
			{
				My.MyProject.Forms.MainForm.HideNewWaitDialog();
			}

			try
			{
				presenter.DeleteConsultation();
			}
			catch (Exception ex)
			{
				My.MyProject.Forms.MainForm.HideNewWaitDialog();

			}

			My.MyProject.Forms.MainForm.HideNewWaitDialog();
			My.MyProject.Forms.MainForm.ShowNewWaitDialog("Checking/adjusting Referral record...");

			try
			{
				MPPresenter.AppointmentBookPresenter.UpdateReferral(_appointmentReferralGUID, ref _client);
			}
			catch (Exception ex)
			{
				My.MyProject.Forms.MainForm.HideNewWaitDialog();
			}

			//Cancel GCal event
			if (((DevExpress.XtraScheduler.Appointment)e.Objects[0]).Type == DevExpress.XtraScheduler.AppointmentType.Normal)
			{
				if (!Information.IsNothing(_practitionerID))
				{
					if (GCalEnabled(Conversions.ToInteger(_practitionerID)))
					{
						try
						{
							MPGCal.Main myGCal = new MPGCal.Main(Conversions.ToInteger(_practitionerID),My.MyProject.Forms.MainForm, My.MyApplication.logGCal);
							myGCal.DeleteAppointment(_appointmentGUID);

						}
						catch (Exception ex)
						{
							My.MyProject.Application.ReportException(ex);
						}
					}
				}
			}
			_practitionerID = null;
			SetAppointmentsLastUpdated();

			presenter.GetIncomingSMS();

			presenter.GetIncomingSecureMessages();
			My.MyProject.Forms.MainForm.HideNewWaitDialog();

            schAppointments.ActiveView.LayoutChanged();

			LoadQuickView();
		}

    }
}
