/*
 * Shows the client access permissions of the user picked in the drop-down, and leaves loading and
 * saving to a presenter. Choosing a user asks the presenter for that user's rows and looks up the
 * user's role for the label. The ClientAccessList setter rebinds the grid while keeping its view
 * state. Editing a permission cell marks the row as manually updated. OK and Apply save through
 * the presenter, and the edit button opens a per-client dialog and reloads the rows when it
 * returns OK.
 */
namespace vellaLix.UI
{
	using DevExpress.XtraEditors;
	using DevExpress.XtraGrid;
	using DevExpress.XtraGrid.Views.Base;
	using DevExpress.XtraGrid.Views.Grid;
	using DevExpress.Xpo;
	using vellaLix.Data;
	using vellaLix.MPPresenter;
	using System;
	using System.Collections.Generic;
	using System.Windows.Forms;
	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;
	using System.Runtime.CompilerServices;

	public partial class ClientAccessReport : IClientAccessReport
	{
		
		public ClientAccessReport() : base()
		{
			this.InitializeComponent();
			
			// The grid takes its editors from the main form's shared repository, so the editor
			// lookups by name below must come after this assignment.
			grdClientAccess.ExternalRepository = My.MyProject.Forms.MainForm.mpPersistentRepository;
			
			//set the column repositories for the various editors - this is to nominate repositories from the persistent repository
			colConsultations.ColumnEdit = grdClientAccess.ExternalRepository.Items["ddConsulationPermissions"];
			colHistory.ColumnEdit = grdClientAccess.ExternalRepository.Items["ddHistoryPermissions"];
			colDemographics.ColumnEdit = grdClientAccess.ExternalRepository.Items["ddHistoryPermissions"];
			colDocuments.ColumnEdit = grdClientAccess.ExternalRepository.Items["ddDocumentPermissions"];
			
			// "1=0" is false for every row, so the designer's collection loads nothing until a
			// user is chosen.
			xpcClientAccess.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0");
			
			presenter = new ClientAccessReportPresenter(this);
			
			ddPractitioner.Properties.DataSource = My.MyApplication.ActiveUserList;
			
			refreshhelper = new GridRefreshHelper(gvClientAccess, "ClientAccessGUID");
		}
		
		private void ddPractitioner_EditValueChanged(Object sender, EventArgs e)
		{
			// Clearing the selection leaves the grid and the role label showing the previous user.
			if (!object.ReferenceEquals(ddPractitioner.EditValue, null))
			{
				presenter.GetUserClientAccess(Conversions.ToInteger(ddPractitioner.EditValue));
				UnitOfWork unitofwork = new UnitOfWork(XpoDefault.DataLayer);
				// The role comes from the ActiveUserList entry at the drop-down's ItemIndex, so
				// that list's order must match the drop-down rows.
				lblRole.Text = unitofwork.GetObjectByKey<Role>(My.MyApplication.ActiveUserList.get_Object(ddPractitioner.ItemIndex).RoleID).Role;
			}
		}
		
		#region IClientAccessReport implementation
		private XPCollection<ClientAccess> _clientAccessList;
		public XPCollection<ClientAccess> ClientAccessList
		{
			get
			{
				return _clientAccessList;
			}
			set
			{
				// View state is saved before the data source is swapped and restored after, so the
				// layout survives each reload.
				refreshhelper.SaveViewInfo();
				_clientAccessList = value;
				grdClientAccess.DataSource = _clientAccessList;
				refreshhelper.LoadViewInfo();
			}
		}
		
		public ICollection<UserVisibleClientList> ClientList
		{
			set
			{
				ddClient.DataSource = value;
			}
		}
		
		public ICollection<Users> UsersList
		{
			set
			{
			}
		}
		
		
		private ClientAccessReportPresenter presenter;
		private GridRefreshHelper refreshhelper;
		
		private void btnApply_Click(Object sender, EventArgs e)
		{
			presenter.ApplyChanges();
		}
		
		private void btnOK_Click(Object sender, EventArgs e)
		{
			presenter.ApplyChanges();
			this.Close();
		}
		
		private void btnCancel_Click(Object sender, EventArgs e)
		{
			this.Close();
		}

		private void btnPrint_Click(object sender, EventArgs e)
		{
			if (grdClientAccess.IsPrintingAvailable)
			{
				gvClientAccess.ShowPrintPreview();
			}
			else
			{
				XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
			}
		}

		private void btnExcel_Click(object sender, EventArgs e)
		{
			// Builds "ClientAccess_<user text>_<today as yyyyMMdd>".
			string filename = string.Format("ClientAccess{0}{1}{0}{2}", "_", ddPractitioner.Text, Strings.Format(DateAndTime.Today, "yyyyMMdd"));	
			MainForm.ExportReportToExcel(gvClientAccess, filename, null);
		}
		#endregion

		private void gvClientAccess_CellValueChanged(object sender, CellValueChangedEventArgs e)
		{
			string name = e.Column.Name;
			// Only the four permission columns match, so setting ManualUpdate on the next line
			// does not trigger this branch again if that set re-raises the event.
			if ((Operators.CompareString(name, colConsultations.Name, false) == 0 | Operators.CompareString(name, colDemographics.Name, false) == 0 | Operators.CompareString(name, colHistory.Name, false) == 0 | Operators.CompareString(name, colDocuments.Name, false) == 0))
			{
				gvClientAccess.SetRowCellValue(e.RowHandle, colManualUpdate, true);
			}
		}

		private void btnClientEdit_Click(object sender, EventArgs e)
		{
			Guid clientkey;
			object tmp = gvClientAccess.GetFocusedRowCellValue(colClientKey);
			// A row with no client key passes Guid.Empty to the dialog.
			clientkey = object.ReferenceEquals(tmp, null) ? new Guid() : (Guid)tmp;
			
			ClientAccessView clientaccessview = new ClientAccessView(clientkey);		
			Form darw = clientaccessview;
			darw.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			
			if (darw.ShowDialog() == System.Windows.Forms.DialogResult.OK)
			{
				presenter.GetUserClientAccess(Conversions.ToInteger(ddPractitioner.EditValue));
			}

		}
	}

}
