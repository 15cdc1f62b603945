using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Columns;
using System.IO;
using System.Text;

namespace vellaLix.UI
{
	public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IClient, MPPresenter.IClientAccess
	{

		private void AddPracticeSpecificCalculationHandlers()
		{
			switch (vellaLix.UI.My.MyApplication.MPS.PracticeType)
			{
				case (short)MPPresenter.ClientPresenter.PracticeType.Chiro:
				case (short)MPPresenter.ClientPresenter.PracticeType.PhysioPodiatry:
				case (short)MPPresenter.ClientPresenter.PracticeType.Podiatry:
					((SpinEdit)ClientLayout.Controls["CNumeric1SpinEdit"]).EditValueChanged += new EventHandler(HeightWeight_EditValueChanged);
					((SpinEdit)ClientLayout.Controls["CNumeric2SpinEdit"]).EditValueChanged += new EventHandler(HeightWeight_EditValueChanged);
					((SpinEdit)ClientLayout.Controls["CNumeric4SpinEdit"]).EditValueChanged += new EventHandler(WaistHip_EditValueChanged);
					((SpinEdit)ClientLayout.Controls["CNumeric6SpinEdit"]).EditValueChanged += new EventHandler(WaistHip_EditValueChanged);
					break;
				case (short)MPPresenter.ClientPresenter.PracticeType.Psychology:
					if (vellaLix.UI.My.MyApplication.MPS.PsychDietCalculations)
					{
						((SpinEdit)ClientLayout.Controls["CNumeric1SpinEdit"]).EditValueChanged += new EventHandler(HeightWeight_EditValueChanged);
						((SpinEdit)ClientLayout.Controls["CNumeric2SpinEdit"]).EditValueChanged += new EventHandler(HeightWeight_EditValueChanged);
						((SpinEdit)ClientLayout.Controls["CNumeric4SpinEdit"]).EditValueChanged += new EventHandler(WaistHip_EditValueChanged);
						((SpinEdit)ClientLayout.Controls["CNumeric6SpinEdit"]).EditValueChanged += new EventHandler(WaistHip_EditValueChanged);
					}
					break;
			}
		}

		public void LoadClientViewLookups()
		{
			if (presenter != null)
			{
				SyncMaintenanceTables(); // then get new Lookup Tables
				presenter.ReloadLookups();
			}
		}
		private void ClientCustomCheckEdit1_CheckedChanged(object sender, EventArgs e)
		{
			CheckCaseClosed();
		}

		private static void SyncMaintenanceTables()
		{
			((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Maintenance_tbcMain);
		}



		private void ClientLayout_HideCustomization(object sender, System.EventArgs e)
		{
			tbcClient.SelectedTabPage = tbpContactDetails;
			SaveLayout(false);
		}


		private void ReminderCheckEdit_CheckedChanged(object sender, EventArgs e)
		{
			RemindersHaveChanged = true;
		}


		public DevExpress.Xpo.XPCollection<vellaLix.Data.Consultation> MostPreviousAppointment
		{
			get
			{
				return _mostPreviousConsult;
			}
			set
			{
				_mostPreviousConsult = value;
				if (value != null)
				{
					SetPreviousConsultDetails();
				}
				else
				{
					ClearPreviousConsultDetails();
				}
			}
		}
		private void ClearPreviousConsultDetails()
		{
			int I;

			var _with1 = DxErrorProvider1;
			for (I = 1; I <= _consultSpinEditQty; I++)
			{
				_with1.SetError(ClientLayout.Controls[STR__CNumeric + I.ToString() + STR__SpinEdit], STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
			}

			for (I = 1; I <= _consultMemoEditQty; I++)
			{
				_with1.SetError(ClientLayout.Controls[STR__CText + I.ToString() + STR__MemoEdit], STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
			}

			for (I = 1; I <= _consultCheckEditQty; I++)
			{
				_with1.SetError(ClientLayout.Controls[STR__CBool + I.ToString() + STR__CheckEdit], STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
			}

		}

		private void SetPreviousConsultDetails()
		{
			int I;

			for (I = 1; I <= _consultSpinEditQty; I++)
			{
				if (Conversions.ToInteger(_mostPreviousConsult[0].GetMemberValue(STR__CNumeric + I.ToString())) != 0 && !Information.IsDBNull(RuntimeHelpers.GetObjectValue(_mostPreviousConsult[0].GetMemberValue(STR__CNumeric + I.ToString()))))
				{
					DxErrorProvider1.SetError(ClientLayout.Controls["CNumeric" + I.ToString() + "SpinEdit"], STR__LastAppt + RuntimeHelpers.GetObjectValue(_mostPreviousConsult[0].GetMemberValue(STR__CNumeric + I.ToString())), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);

				}
				else
				{
					DxErrorProvider1.SetError(ClientLayout.Controls[STR__CNumeric + I.ToString() + STR__SpinEdit], STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
				}
			}

			for (I = 1; I <= _consultMemoEditQty; I++)
			{
				if (!string.IsNullOrEmpty(Conversions.ToString(_mostPreviousConsult[0].GetMemberValue(STR__CText + I.ToString()))))
				{
					DxErrorProvider1.SetError(ClientLayout.Controls[STR__CText + I.ToString() + STR__MemoEdit], STR__LastAppt + RuntimeHelpers.GetObjectValue(_mostPreviousConsult[0].GetMemberValue(STR__CText + I.ToString())), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
				}
				else
				{
					DxErrorProvider1.SetError(ClientLayout.Controls[STR__CText + I.ToString() + STR__MemoEdit], STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
				}
			}

			for (I = 1; I <= _consultCheckEditQty; I++)
			{
				if (!string.IsNullOrEmpty(Conversions.ToString(_mostPreviousConsult[0].GetMemberValue(STR__CBool + I.ToString()))))
				{
					DxErrorProvider1.SetError(ClientLayout.Controls["CBool" + I.ToString() + "CheckEdit"], STR__LastAppt + Conversions.ToString(_mostPreviousConsult[0].GetMemberValue(STR__CBool + I.ToString())), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
				}
				else
				{
					DxErrorProvider1.SetError(ClientLayout.Controls["CBool" + I.ToString() + "CheckEdit"], STR__LastApptNA, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
				}

			}

		}

		public DevExpress.Xpo.XPCollection<vellaLix.Data.Consultation> Consultation
		{
			get
			{
				if (presenter == null)
				{
					return null;
				}
				else
				{
					return (DevExpress.Xpo.XPCollection<vellaLix.Data.Consultation>)ConsultationBindingSource.DataSource;
				}
			}
			set
			{
				CurrencyManager ConsultCM = null;
				vellaLix.Data.Consultation forpracticespecific = null;

				ConsultCM = (CurrencyManager)BindingContext[ConsultationBindingSource];
				ConsultCM.SuspendBinding();

				if (!Information.IsNothing(value) && value.Count == 1)
				{
					ConsultationBindingSource.DataSource = value;

					ConsultCM.ResumeBinding();
					ConsultCM.Position = 0;

					if (PracticeSpecificControls != null)
					{
						forpracticespecific = value[0];
						PracticeSpecificControls.LoadConsultation(ref forpracticespecific, ClientFullName);
					}
				}
				else if (PracticeSpecificControls != null)
				{
					forpracticespecific = null;
					PracticeSpecificControls.LoadConsultation(ref forpracticespecific, "");
				}
				consultationLoaded = true;
			}
		}


		public DevExpress.Xpo.XPCollection<vellaLix.Data.Contacts> Contacts_Other
		{
			get
			{
				if (Information.IsNothing(ContactsOtherDataset))
				{
					return null;
				}
				else
				{
					return ContactsOtherDataset;
				}
			}
			set
			{
				ContactsOtherDataset = value;
				ContactsOtherBindingSource.DataSource = value;
				grdContacts.DataSource = ContactsOtherBindingSource;
				grdContacts.DataMember = "";
			}
		}

		public DevExpress.Xpo.XPCollection<vellaLix.Data.Contacts> Contacts_Docs
		{
			get
			{
				if (Information.IsNothing(ContactsDocDataset))
				{
					return null;
				}
				else
				{
					return ContactsDocDataset;
				}
			}

			set
			{
				ContactsDocDataset = value;
				ContactsDocsBindingSource.DataSource = value;
				grdDocuments.DataSource = ContactsDocsBindingSource;
				grdDocuments.DataMember = "";
			}
		}


		public DevExpress.Xpo.XPCollection<vellaLix.Data.ClientHistory> ClientHistory
		{
			get
			{
				if (presenter == null)
				{
					return null;
				}
				else
				{
					return (DevExpress.Xpo.XPCollection<vellaLix.Data.ClientHistory>)ClientHistoryBindingSource1.DataSource;
				}
			}
			set
			{
				ClientHistoryBindingSource1.SuspendBinding();

				ClientHistoryBindingSource1.DataSource = value;
				ClientHistoryBindingSource1.DataMember = "";

				ClientHistoryBindingSource1.ResumeBinding();
				ClientHistoryBindingSource1.Position = 0;
			}
		}


		public DevExpress.Xpo.XPCollection<vellaLix.Data.Medications> MedicationsList
		{
			set
			{
				_medicationsList = value;
				ddMedication.DataSource = _medicationsList;
			}
			get
			{
				return _medicationsList;
			}
		}


		private void ClientLayout_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
		{
			_layoutversion = e.PreviousVersion;
		}

		private void RemoveItem(DevExpress.XtraLayout.BaseLayoutItem Item)
		{
			if (Item != null)
			{
				List<DevExpress.XtraLayout.BaseLayoutItem> items = new DevExpress.XtraLayout.Helpers.FlatItemsList().GetItemsList(Item);
				DevExpress.XtraLayout.LayoutControl lc = (DevExpress.XtraLayout.LayoutControl)Item.Owner;
				lc.BeginUpdate();
				foreach (DevExpress.XtraLayout.BaseLayoutItem it in items)
				{
					if (it is DevExpress.XtraLayout.LayoutControlItem)
					{
						Control cl = ((DevExpress.XtraLayout.LayoutControlItem)it).Control;
						if (cl != null)
						{
							cl.Parent = null;
							cl.Dispose();
						}
					}
				}
				Item.Dispose();
				lc.EndUpdate();
			}
		}

		private bool Validate_EmptyStringRule(string field, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e, DevExpress.XtraGrid.Columns.GridColumn col, DevExpress.XtraGrid.Views.Card.CardView view)
		{
			if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(view.GetRowCellValue(e.RowHandle, col))) || Information.IsNothing(RuntimeHelpers.GetObjectValue(view.GetRowCellValue(e.RowHandle, col))) || Conversions.ToString(view.GetRowCellValue(e.RowHandle, col)).Trim().Length == 0)
			{
				view.SetColumnError(col, string.Format("{0} can't be empty", field), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical);
				return false;
			}
			else
			{
				view.SetColumnError(col, "");
				return true;
			}
		}

		private bool Validate_EmptyRule(string field, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e, DevExpress.XtraGrid.Columns.GridColumn col, DevExpress.XtraGrid.Views.Card.CardView view)
		{
			if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(view.GetRowCellValue(e.RowHandle, col))) || Information.IsNothing(RuntimeHelpers.GetObjectValue(view.GetRowCellValue(e.RowHandle, col))) || System.Guid.Empty.Equals(view.GetRowCellValue(e.RowHandle, col)))
			{
				view.SetColumnError(col, string.Format("{0} can't be empty", field), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical);
				return false;
			}
			else
			{
				view.SetColumnError(col, "");
				return true;
			}
		}

		private bool Validate_EmptyRule(string field, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e, DevExpress.XtraGrid.Columns.GridColumn col, DevExpress.XtraGrid.Views.Layout.LayoutView view)
		{
			if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(view.GetRowCellValue(e.RowHandle, col))) || Information.IsNothing(RuntimeHelpers.GetObjectValue(view.GetRowCellValue(e.RowHandle, col))) || System.Guid.Empty.Equals(view.GetRowCellValue(e.RowHandle, col)))
			{
				view.SetColumnError(col, string.Format("{0} can't be empty", field), DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical);
				return false;
			}
			else
			{
				view.SetColumnError(col, "");
				return true;
			}
		}
		private void gvPhone_ValidateRow(object sender, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e)
		{
			var _with4 = gvPhone;
			if (!Validate_EmptyStringRule("Phone No", e, colPhoneNo, _with4))
			{
				e.Valid = false;
			}
			if (!Validate_EmptyRule("Phone Type", e, colPhoneTypeID, _with4))
			{
				e.Valid = false;
			}
		}

		private void gvReferral2_ValidateRow(object sender, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e)
		{
			var _with5 = gvReferral2;
			if (!Validate_EmptyRule("Referrer", e, colReferrer, _with5))
			{
				e.Valid = false;
			}
		}

		private void ClientLayoutItems_TextChanged(object sender, EventArgs e)
		{
			((DevExpress.XtraLayout.BaseLayoutItem)(sender)).CustomizationFormText = ((DevExpress.XtraLayout.BaseLayoutItem)(sender)).Text;
		}
		private void TextMemoEdit_DoubleClick(object sender, EventArgs e)
		{
			string ControlName = ((Control)(sender)).Name;

			if (ControlName.EndsWith(STR__MemoEdit, StringComparison.CurrentCultureIgnoreCase) || ControlName.EndsWith(STR__SpinEdit, StringComparison.CurrentCultureIgnoreCase))
			{
				string PrevError = DxErrorProvider1.GetError(ClientLayout.Controls[ControlName]);

				if (!string.IsNullOrEmpty(PrevError))
				{
					Form f = (Form)new ConsultationPrevDetail(PrevError);
					f.StartPosition = FormStartPosition.CenterScreen;
					f.ShowDialog();
				}


			}

		}
		private void ClientLayout_ShowContextMenu(object sender, DevExpress.XtraLayout.PopupMenuShowingEventArgs e)
		{

			//Handler to disable the capability of having the System Layout Item set (such as Time Entry_Item) from having its name customized
			if (!Information.IsNothing(e.HitInfo) && !Information.IsNothing(e.HitInfo.Item))
			{
				var _with6 = ClientLayoutHelper.NonRenamableControlList();
				if (_with6.Contains(e.HitInfo.Item.Text) && ((DevExpress.XtraLayout.ILayoutControl)ClientLayout).EnableCustomizationMode)
				{
					var item = GetItemByStringId(e.Menu, DevExpress.XtraLayout.Localization.LayoutStringId.RenameItemMenuItem);
					if ((item != null))
						item.Enabled = false;
				}
			}

		}

		private DevExpress.Utils.Menu.DXMenuItem GetItemByStringId(DevExpress.Utils.Menu.DXPopupMenu menu, DevExpress.XtraLayout.Localization.LayoutStringId id)
		{
			foreach (DevExpress.Utils.Menu.DXMenuItem item in menu.Items)
			{
				if (string.Compare(item.Caption, DevExpress.XtraLayout.Localization.LayoutLocalizer.Active.GetLocalizedString(id)) == 0)
				{
					return item;
				}
			}
			return null;
		}


		private void btnOpenDoc_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			DocumentManagement.OpenEditDocument(Conversions.ToString(gvDocuments.GetFocusedRowCellValue(colDocumentLocation)), ClientGUID);
		}

		private void btnFileInfo1_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(gvDocuments.GetFocusedRowCellValue(colDocumentLocation))))
			{
				string strFileName = "";
				string strFilePath = "";
				strFileName = Conversions.ToString(gvDocuments.GetFocusedRowCellValue(colDocumentLocation));

				string strLocaldocPath = vellaLix.UI.My.MyApplication.MPS.LocalDocumentFolder + strFileName;
				string strRemDocPath;
				if (vellaLix.UI.My.MyApplication.MPS.RemoteDocumentPath.ToLower().EndsWith("documents"))
				{
					strRemDocPath = vellaLix.UI.My.MyApplication.MPS.RemoteDocumentPath + strFileName;
				}
				else if (vellaLix.UI.My.MyApplication.MPS.RemoteDocumentPath.EndsWith("\\"))
				{
					strRemDocPath = string.Format("{0}Documents{1}", vellaLix.UI.My.MyApplication.MPS.RemoteDocumentPath, strFileName);
				}
				else
				{
					strRemDocPath = string.Format("{0}\\Documents{1}", vellaLix.UI.My.MyApplication.MPS.RemoteDocumentPath, strFileName);
				}
				if (My.MyProject.Computer.FileSystem.FileExists(strLocaldocPath))
				{
					strFilePath = strLocaldocPath;
				}
				else
				{
					if (vellaLix.UI.My.MyApplication.Online)
					{
						if (My.MyProject.Computer.FileSystem.FileExists(strRemDocPath))
						{
							strFilePath = strRemDocPath;
						}
						else
						{
							XtraMessageBox.Show("File Not found on your computer or on the Network Document Location", "File not Found", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
							return;
						}
					}
					else
					{
						XtraMessageBox.Show("File Not found on your computer and we are currently not connected to your Network File Share", "File not Found", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
						return;
					}
				}

				FileInfo fi = null;
				try
				{
					fi = My.MyProject.Computer.FileSystem.GetFileInfo(strFilePath);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					XtraMessageBox.Show("File Not found on your computer", "File not Found", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question);
					ProjectData.ClearProjectError();
					return;

				}

				StringBuilder info = new StringBuilder();
				var _with2 = info;
				_with2.AppendLine("File Name = " + fi.Name);
				_with2.AppendLine("");
				_with2.AppendLine("Directory = " + fi.DirectoryName);
				_with2.AppendLine("");
				_with2.AppendLine(string.Format("Size = {0}Kb", fi.Length / 1000.0d));
				_with2.AppendLine("");
				_with2.AppendLine("Created: " + fi.CreationTime.ToString());
				_with2.AppendLine("");
				_with2.AppendLine("Modified: " + fi.LastWriteTime.ToString());
				if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(gvDocuments.GetFocusedRowCellValue(colCreatedOnComputerName))))
				{
					_with2.AppendLine("");
					_with2.AppendLine("Computer Name: " + gvDocuments.GetFocusedRowCellValue(colCreatedOnComputerName).ToString());
				}
				if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(gvDocuments.GetFocusedRowCellValue(colAddedByUserID))))
				{
					_with2.AppendLine("");
					_with2.AppendLine("Added By: " + gvDocuments.GetFocusedRowCellDisplayText(colAddedByUserID).ToString());
				}

				XtraMessageBox.Show(info.ToString(), "File Details", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);

			}
		}



		public void RefreshContacts()
		{
			LoadContacts();
		}

		private void btnEdit_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			OpenEditPhoneEmail();
		}

	}
}
