/*
 * Shows roles in a grid bound to a collection loaded from the caller's unit of work, with per-row
 * buttons to copy or delete a role. Copy asks for a name, then creates the role and its permission
 * rows in a new unit of work on the default data layer, and rebinds the grid to that unit of work.
 * Delete first scans the application's user list and refuses if any user holds the role.
 * CustomRowCellEdit decides per row which delete button is shown.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors.Controls;
using System;
using System.Security;

using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using System.Windows.Forms;


namespace vellaLix.UI
{
	public partial class RoleManagement : DevExpress.XtraEditors.XtraForm
	{
		private DevExpress.Xpo.UnitOfWork _uow;
		private XPCollection<vellaLix.Data.Role> xpc;
		private XPCollection<vellaLix.Data.RolePermissions> xpcRolePerm;

		public RoleManagement(ref XPCollection<vellaLix.Data.RolePermissions> xpcRolePermissions, ref DevExpress.Xpo.UnitOfWork uow)
		{
			InitializeComponent();
			_uow = uow;
			xpc = new XPCollection<vellaLix.Data.Role>(uow);
			// Replaces the designer's XpCollection1 binding with this collection over the passed
			// unit of work.
			grdRoles.DataSource = xpc;
			xpcRolePerm = xpcRolePermissions;
			this.Icon = My.Resources.Resources.bpa;
		}

		private void btnCopy_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			// InputBox returns an empty string on Cancel or blank input, so nothing is created
			// then.
			string sn = Interaction.InputBox("Please enter a Name for the New Role", "New Role...");
			if (sn != "")
			{
				My.MyProject.Forms.MainForm.ShowNewWaitDialog("Adding Role...");
				// The focused row's RoleID is read before the grid is rebound below, so it still
				// names the role being copied.
				int _iCopyFrom = Conversions.ToInteger(this.gvRole.GetFocusedRowCellValue(colRoleID));
				var _udow = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer);
				var oR = new vellaLix.Data.Role(_udow);
				oR.Role = sn;
				int roleid = oR.RoleID;
				_udow.CommitChanges();

				// Rebinds the grid to the new unit of work so the committed role appears in the
				// list.
				xpc = new XPCollection<vellaLix.Data.Role>(_udow);
				grdRoles.DataSource = xpc;

				My.MyProject.Forms.MainForm.ShowNewWaitDialog("Adding Role Permissions...");
				// Every permission row of the source role is copied onto the new role, with a
				// commit after each one.
				var rp = new DevExpress.Xpo.XPCollection<vellaLix.Data.RolePermissions>(_udow, CriteriaOperator.Parse("Role = ?", _iCopyFrom));
				foreach (vellaLix.Data.RolePermissions aRP in rp)
				{
					vellaLix.Data.RolePermissions _rp = new vellaLix.Data.RolePermissions(_udow);
					_rp.Role = oR;
					_rp.Permissions = aRP.Permissions;
					_rp.Permitted = aRP.Permitted;
					_udow.CommitChanges();
				}

				My.MyProject.Forms.MainForm.HideNewWaitDialog();
			}
		}

		private void btnDelete_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			int RoleID = Conversions.ToInteger(this.gvRole.GetFocusedRowCellValue(this.colRoleID));
			string users = string.Empty;

			// Check to see if there are any Users assigned to this Role
			foreach (DevExpress.Xpo.ViewRecord aU in My.MyApplication.FullUserList)
			{
				if (Conversions.ToInteger(aU["RoleID"]) == RoleID)
				{
					users += string.Format("{0}{1}", aU["UserFirstLastName"], "\r\n");
				}
			}

			if (string.Empty.Equals(users))
			{
				// Button2 makes Cancel the default answer.
				if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Are you sure you wish to Delete the Role: {0}?", Conversions.ToString(this.gvRole.GetFocusedRowCellValue(this.colRole))), "Confirm Deletion", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) == System.Windows.Forms.DialogResult.OK)
				{
					this.xpc.Lookup(RoleID).Delete();
					_uow.CommitChanges();
				}
			}
			else
			{
				DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("The following Users are assigned to the Role you are attempting to Delete.{0}Please assign them to a different Role prior to trying again.{1}{2}{3}", "\r\n", "\r\n", "\r\n", users), "Role cannot be Deleted", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
			}
		}

		private void gvRole_CustomRowCellEdit(object sender, DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs e)
		{
			DevExpress.XtraGrid.Views.Grid.GridView v = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
			if (e.Column.Name == "colDelete")
			{
				// Rows with RoleID 4 or lower get the "N/A" button, created with its enabled flag
				// false; for example, RoleID 3 gets it and RoleID 5 gets the working delete
				// button.
				if (Conversions.ToInteger(v.GetRowCellValue(e.RowHandle, this.colRoleID)) <= 4)
				{
					e.RepositoryItem = this.btnDeleteDisabled;
				}
				else
				{
					e.RepositoryItem = this.btnDelete;
				}
			}
		}

		private void SimpleButton1_Click(object sender, System.EventArgs e)
		{
			this.Close();
		}
	}
}
