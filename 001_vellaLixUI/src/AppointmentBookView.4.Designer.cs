using System;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using vellaLix.UI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Security.Permissions;

namespace vellaLix.UI
{
	public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IAppointmentBook, vellaLix.MPPresenter.IAppointmentsReminders, vellaLix.MPPresenter.IPractitionerSchedule
	{
		private void AdjustAppointmentImages(AppointmentImageInfoCollection c, DevExpress.XtraScheduler.Appointment apt)
		{
			try
			{
				c.Clear();
				if (!My.MyApplication.MPS.ShowImagesInApptBook)
				{
					return;
				}
				var client = (vellaLix.Data.Client)(apt.CustomFields["Client"]);
				// is this a blank time block
				if (client is null)
				{
					return;
				}

				// now get information about the client
				var isClientAppointment = apt.CustomFields["AppointmentTypeID"].Equals(1); // AppointmentType.CLIENT

				if (!ViewAllClients)
					if (isClientAppointment) // not a block
					{

						// If no permissions do nothing
						if (!vellaLix.Data.PermissionsManager.CanAccessClient(client.ClientGUID))
						{
							// do nothing
							return;
						}
					}
				vellaLix.Data.AppointmentReminder ar = null;
				try
				{
					if (isClientAppointment)
					{
						if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(apt.CustomFields["AppointmentReminder"])))
						{
							if (((DevExpress.Xpo.XPCollection<vellaLix.Data.AppointmentReminder>)(apt.CustomFields["AppointmentReminder"])).Count > 0)
							{
								ar = ((DevExpress.Xpo.XPCollection<vellaLix.Data.AppointmentReminder>)(apt.CustomFields["AppointmentReminder"]))[0];
							}
						}
					}
				}
				catch (Exception ex)
				{
					return;
				}
				c.Images = CustomImages;
				// image 0 is sms reminder, image 1 is sms sent, 2 email reminder, 3 email sent
				if (isClientAppointment && !Information.IsNothing(ar))
				{
					// SMS REMINDER
					if (ar.AppointmentSMSReminder)
					{
						try
						{
							if (ar.AppointmentSMSReminderSent)
							{
								AddImageByIndex(c, 1);
							}
							else
							{
								AddImageByIndex(c, 0);
							}
						}
						catch (Exception ex)
						{
							Interaction.MsgBox(ex.Message);
						}
					}
					// EMAIL REMINDER
					if (ar.AppointmentEmailReminder)
					{
						try
						{
							if (ar.AppointmentEmailReminderSent)
							{
								AddImageByIndex(c, 3);
							}
							else
							{
								AddImageByIndex(c, 2);
							}
						}
						catch (Exception ex)
						{
							Interaction.MsgBox(ex.Message);
						}
					}
					if (ar.AppointmentPhoneReminder)
					{
						try
						{
							if (ar.AppointmentPhoneReminderSent)
							{
								AddImageByIndex(c, 8);
							}
							else
							{
								AddImageByIndex(c, 7);
							}
						}
						catch (Exception ex)
						{
							Interaction.MsgBox(ex.Message);
						}
					}
				}

				// now for the other custom clinical images
				if (isClientAppointment) // AppointmentType.CLIENT = 1
				{
					// CONFIRMATION LETTER
					if (Conversions.ToBoolean(apt.CustomFields["AppointmentConfirmationLetter"]))
					{
						try
						{
							if (Conversions.ToBoolean(apt.CustomFields["AppointmentConfirmationLetterSent"]))
							{
								AddImageByIndex(c, 5);
							}
							else
							{
								AddImageByIndex(c, 4);
							}
						}
						catch (Exception ex)
						{
							Interaction.MsgBox(ex.Message);
						}
					}
					// CLIENT ARRIVED
					if (Conversions.ToBoolean(apt.CustomFields["ClientHasArrived"]))
					{
						try
						{
							AddImageByIndex(c, ClientHasArrived);
						}
						catch (Exception ex)
						{
							Interaction.MsgBox(ex.Message);
						}
					}
				}
				// if it is recurring add recurrence image
				if (apt.IsRecurring == true)
				{
					try
					{
						if (apt.IsException == true)
						{
							c.AddStandard(DevExpress.XtraScheduler.Drawing.AppointmentImageType.ExceptionOccurrence);
						}
						else
						{
							c.AddStandard(DevExpress.XtraScheduler.Drawing.AppointmentImageType.Recurrence);
						}
					}

					catch (Exception ex)
					{
						Interaction.MsgBox(ex.Message);
					}
				}

				try
				{
					if (apt.HasReminder == true)
						c.AddStandard(DevExpress.XtraScheduler.Drawing.AppointmentImageType.Reminder);
				}
				catch (Exception ex)
				{
					Interaction.MsgBox(ex.Message);
				}

				if (isClientAppointment)
				{
					try
					{
						if (client.RedFlag)
						{
							AddImageByIndex(c, RedFlagIndex);
						}
					}
					catch (Exception ex)
					{
						Interaction.MsgBox(ex.Message);
					}

					try
					{
						if (_showOutstandingBalance)
						{
							if (presenter.ClientHasOutstandingBalance(client.ClientGUID))
							{
								AddImageByIndex(c, OutstandingBalanceIndex);
							}
							else if (!IsDragStarted)
							{
								if (IsAppointmentInvoiced((vellaLix.Data.Appointments)apt.GetRow(SchedulerStorage1)))
								{
									AddImageByIndex(c, OutstandingBalancePaidIndex);
								}
							}
						}
					}
					catch (Exception ex)
					{
						Interaction.MsgBox(ex.Message);
					}

					try
					{
						// Display the numeric indicator if the client has incomplete tasks
						int taskCount = client.IncompleteTaskCount();

						if (taskCount > 0)
						{
							var img = new AppointmentImageInfo();
							if (taskCount < 10)
							{
								img.Image = ImagesRedNumeric.Images[taskCount - 1];
							}
							else
							{
								img.Image = ImagesRedNumeric.Images[9];
							}
							c.Add(img);
						}
					}
					catch (Exception ex)
					{
						Interaction.MsgBox(ex.Message);
					}
				}
			}
			catch (Exception ex)
			{
				Interaction.MsgBox(ex.Message + "\r\n" + ex.StackTrace);
			}
		}


		public void ReloadOutstandingBalanceInfo()
		{
			presenter.LoadOutstandingBalance();
		}

		internal bool ClientHasOutstandingBalance(Guid cGuid)
		{
			return presenter.ClientHasOutstandingBalance(cGuid);
		}
		bool vellaLix.MPPresenter.IAppointmentBook.ClientHasOutstandingBalance(Guid cGuid)
		{
			return ClientHasOutstandingBalance(cGuid);
		}

		internal decimal ClientOutstandingBalance(Guid cGuid)
		{
			return presenter.GetOutstandingBalance(cGuid);
		}

		decimal vellaLix.MPPresenter.IAppointmentBook.ClientOutstandingBalance(Guid cGuid)
		{
			return ClientOutstandingBalance(cGuid);
		}
	}
}
