using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
namespace vellaLix.UI{
	public partial class AppointmentEditView_Grid: DevExpress.XtraEditors.XtraForm, MPPresenter.IAppointmentEdit
	{
	    #region "Form Methods"

        public bool ContinueWithInvalidTime()
        {
            if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("The Appointment time falls outside of the usual Working Hours.{0}{0}Do you wish to continue with these Times?{0}Start : {1}{0}End : {2}", "\r\n", timeStart.Time.ToShortTimeString(), timeEnd.Time.ToShortTimeString()), "Validate Start/End Times", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == DialogResult.Yes)
            {
                return true;
            }
            else
            {
                return false;
            }
        }

		public DevExpress.XtraScheduler.SchedulerStorage practitionerSchedule {
			get { return _parentForm.AvailableHoursSchedulerStorage; }
		}

        public bool ClientAdded {
            get { return _ClientAdded; }
            set { _ClientAdded = value; }
        }
		#endregion

		#region "Other Events"

		private void ddReferral_Properties_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			if (e.Button.Index.Equals(1)) {
				//Remove button
				this.ddReferral.EditValue = null;
			} else if (e.Button.Index.Equals(2)) {
				//Plus button
				if (this.cboClients.EditValue == null) {
					DevExpress.XtraEditors.XtraMessageBox.Show("Please Select a Client before adding a Referral", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				} else {
                    using (NewReferralForm f = new NewReferralForm(presenter.Client)) {
						f.ShowDialog(this);

						//If user clicked Save
						if ((f.DialogResult == DialogResult.OK) & (f.Referral != null)) {
							//Refresh referral list and set values to new view
							presenter.GetClient();
							
							this.GetClientReferrals();
							this.ddReferral.EditValue = f.Referral;
						}
					}
				}
			}
		}

		private void chkReminder_CheckedChanged(object sender, EventArgs e)
		{
			this.ddReminder.Enabled = this.chkReminder.Checked;
			if (!this.chkReminder.Checked) {
				this.ddReminder.EditValue = null;
			}
		}

		private void grdConsultationType_EditValueChanged(object sender, EventArgs e)
		{
			if ((cboClients.EditValue != null && (Guid)cboClients.EditValue != Guid.Empty) && (((grdConsultationType.EditValue != null) && ((Guid)grdConsultationType.EditValue != Guid.Empty)))) {
				if (Information.IsNothing(presenter.ItemGUID)) {
					presenter.ItemGUID = presenter.GetItem((Guid)(grdConsultationType.EditValue));
				} else if (!((Guid)(grdConsultationType.EditValue)).Equals(presenter.ItemGUID.ItemGUID)) {
					presenter.ItemGUID = presenter.GetItem((Guid)(grdConsultationType.EditValue));
				}
			}
		}
		#endregion


		#region "   User Defined Methods "

		private void CheckPractitioner()
		{
			UserVisibleClientList selClient = (UserVisibleClientList)cboClients.GetSelectedDataRow();
			if ((selClient != null)) {
				ClientGUID = selClient.ClientGUID;

				Users primUser = presenter.GetPrimaryPractitioner(ClientGUID);
				if (!Information.IsNothing(primUser)) {
					// Sometimes the PractitionerIDLink does not exists in 'Users'. 
					if (Conversions.ToInteger(cboPractitioner.EditValue) != primUser.UserID)
						DxErrorProvider1.SetError(cboPractitioner, "Note: the Clients Primary Practitioner is " + primUser.UserFirstLastName, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning);
					else
						DxErrorProvider1.SetError(cboPractitioner, "", DevExpress.XtraEditors.DXErrorProvider.ErrorType.None);
				} else {
					DxErrorProvider1.SetError(cboPractitioner, "", DevExpress.XtraEditors.DXErrorProvider.ErrorType.None);
				}
			}
		}
	    #endregion

	    #region "Form contol Events"
		private void cboPractitioner_EditValueChanged(object sender, EventArgs e)
		{
            SetAppointmentLocation(GetPractitionerAvailabilityLocation(Conversions.ToInteger(cboPractitioner.EditValue), dtStart.DateTime + timeStart.Time.TimeOfDay, dtEnd.DateTime + timeEnd.Time.TimeOfDay));
			this.CheckPractitioner();
		}
		#endregion

		#region "FORM Events"
		private void AppointmentEditView_Grid_Shown(object sender, EventArgs e)
		{
			ResumeLayout();
		}
		#endregion
	}
}
