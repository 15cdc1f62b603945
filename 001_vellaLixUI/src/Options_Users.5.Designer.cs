using vellaLix.UI.My;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using vellaLix.Data;
using vellaLix.MPPresenter;
using DevExpress.XtraLayout.Utils;
using DevExpress.XtraGrid.Views.Grid;

namespace vellaLix.UI
{
    public partial class Options_Users : XtraUserControl, IUsers, IOptionsBase
    {
        public DevExpress.Xpo.XPCollection<Users> UserList
        {
            get
            {
                if (DesignMode)
                {
                    return null;
                }
                else
                {
                    return _UsersPresenter.Model;
                }
            }

            set
            {
                if (!DesignMode && UsersBindingSource is object)
                {
                    UsersBindingSource.SuspendBinding();
                    UsersBindingSource.DataSource = value;
                    UsersBindingSource.ResumeBinding();

                    int userid = MyApplication.CurrentUser.UserID;

                    UsersPresenter.SelectUser(userid);
                    UsersBindingSource.Position = UsersBindingSource.Find("UserID", userid);

                    if (!PermissionsManager.HasPermission(5000))
                    {
                        value.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("UserID = ?", MyApplication.CurrentUser.UserID);
                        lciDataNavigator.Visibility = LayoutVisibility.Never; // Only user with permissions to maintain users can navigate through users.
                    }

                    ABNControlUpdate();
                    ceReceiveAppointmentChanges.Checked = ((Data.Users)UsersBindingSource.Current).SendEmailOnAppointmentChanges;
                    ceSendDailyTaskList.Checked = ((Data.Users)UsersBindingSource.Current).SendDailyTaskList;
                    grdMultipleProviderIDs.DataSource = ((Data.Users)UsersBindingSource.Current).ProviderDetails;
                }
            }
        }

        public UsersPresenter UsersPresenter
        {
            get
            {
                return _UsersPresenter;
            }
            set
            {
                _UsersPresenter = value;
            }
        }

        private void gvPractitionerProviders_KeyDown(object sender, KeyEventArgs e)
        {
            DeleteRecord(sender, e);
        }

        private void DeleteRecord(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                var dr = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
                if (dr != DialogResult.OK)
                {
                    return;
                }
                var gv = (GridView)sender;       
                gv.DeleteRow(gv.FocusedRowHandle);
            }
        }

        private void btnClearCredentials_Click(object sender, EventArgs e)
        {
            if (XtraMessageBox.Show("Click OK to clear your Access Code and Token from the Clinicware database.", "Clear Google Credentials", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) == DialogResult.OK)
            {
                User.GoogleToken = null;
                User.GooglePwd = null;
                UsersPresenter.Save();
            }
        }

        private void btnResetPermissionsForUser_Click(object sender, EventArgs e)
        {
            DialogResult dr = XtraMessageBox.Show(string.Format("Click {0} Yes = Reset All (override Manual Updates) {0} No = Reset exclude Manual Updates {0} Cancel = Cancel the action.", Constants.vbCrLf), "Reset Permissions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
            if (dr != DialogResult.Cancel)
            {
                bool resetAll = false;
                if (dr != DialogResult.Yes)
                {
                    resetAll = true;
                }
                XtraMessageBox.Show(UsersPresenter.ResetPermissions(resetAll), "Reset Permissions - Change summary", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }
       

        private void chkEnabled_CheckedChanged(object sender, EventArgs e)
        {
            if (!chkEnabled.Checked && _user.UserEnabled)
            {
                var fa = new FutureAppointmentsView(_user.UserID, _user.UserFirstLastName);
                fa.ShowDialog();
                LayoutControlItem62.Visibility = LayoutVisibility.Always;
            }
        }

        private void btnFutureAppointments_Click(object sender, EventArgs e)
        {
            var fa = new FutureAppointmentsView(_user.UserID, _user.UserFirstLastName);
            fa.ShowDialog();
        }
    }
}
