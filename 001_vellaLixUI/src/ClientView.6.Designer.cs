using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
	public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IClient, vellaLix.MPPresenter.IClientAccess
	{
		private void HealthFundIDLookUpEdit_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
		{
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
			{
				if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
				{
					var newData = new vellaLix.Data.HealthFund(presenter.LookupsUOW);
					newData.HealthFund_ = e.DisplayValue.ToString();
					this.HealthFundList.Add(newData);
					presenter.UpdateLookups();
				}
				e.Handled = true;
			}
		}
		private void InsuranceTypeLookupEdit_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
		{
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
			{
				if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
				{
					var newData = new vellaLix.Data.InsuranceType(presenter.LookupsUOW);
					newData.InsuranceType_ = e.DisplayValue.ToString();
					this.InsuranceTypeList.Add(newData);
					presenter.UpdateLookups();
				}
				e.Handled = true;
			}
		}
		public DevExpress.Xpo.XPCollection<vellaLix.Data.ContactTypes> ContactTypesList
		{
			set
			{
				var lookup = this.ddContactType;
				lookup.DataSource = value;
				lookup.DisplayMember = vellaLix.Data.ContactTypes.Fields.ContactType.PropertyName;
				lookup.ValueMember = vellaLix.Data.ContactTypes.Fields.ContactTypeID.PropertyName;
				lookup.ShowHeader = false;
			}
		}
		private void ReferrerIDLookupEdit_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			if (e.Button.Index == 1)
			{
				presenter.UpdateReferrers();
			}
		}
		private void gvReferral2_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				var dr = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record? This will also remove the link between this Referral and any Appointments referencing it. (Appointments will not be deleted)", "Confirm Delete", MessageBoxButtons.OKCancel, MessageBoxIcon.Question);
				if (dr != DialogResult.OK)
					return;                                     // user chose cancel

				var view = (DevExpress.XtraGrid.Views.Layout.LayoutView)sender;
				presenter.RemoveAppointmentReferralLinks(((System.Guid?)view.GetFocusedRowCellValue(colReferralGUID)).GetValueOrDefault());

				view.DeleteRow(view.FocusedRowHandle);
				SaveClient(false, false);
				MainForm.ApptBook.ReloadAppointmentsDirect();
			}
		}
		private void gvReferral_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
		{
			// we need to upgrade the layout to the one saved on the default referral layout
			if (!Information.IsNothing(_defaultReferralsLayout))
			{
				_defaultReferralsLayout.Position = 0L;
				this.gvReferral2.RestoreLayoutFromStream(_defaultReferralsLayout);
			}
		}
		public DevExpress.Xpo.XPCollection<vellaLix.Data.Client> ThirdPartyList
		{
			set
			{
				var edit = ThirdPartyBillLookupEdit.Properties;
				edit.DataSource = value;
				edit.ValueMember = vellaLix.Data.Client.Fields.ClientGUID.PropertyName;
				if (UI.My.MyApplication.MPS.ClientNameLastFirst)
				{
					edit.DisplayMember = vellaLix.Data.Client.Fields.ClientLastFirstName.PropertyName;
				}
				else
				{
					edit.DisplayMember = vellaLix.Data.Client.Fields.ClientFirstLastName.PropertyName;
				}
				edit.ShowHeader = false;
				edit = null;


				var edit2 = ddReferredByClient.Properties;
				edit2.DataSource = new DevExpress.Xpo.XPCollection<vellaLix.Data.Client>(new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer), DevExpress.Data.Filtering.CriteriaOperator.Parse("[ClientEntryTypeID] = ? AND (NOT ClientGUID = ?)", 1, ClientGUID), new DevExpress.Xpo.SortProperty("ClientFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending));
				edit2.ValueMember = "ClientGUID";
				edit2.DisplayMember = "ClientFirstLastName";
				edit2.Columns.Clear();
				edit2.Columns.Add(new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName"));
				edit2.ShowHeader = false;
				edit2 = null;
			}
		}
		private void ThirdPartyBillLookupEdit_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				ThirdPartyBillLookupEdit.EditValue = DBNull.Value;
			}
		}
		private void PaymentTypeIDLookUpEdit_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				PaymentTypeIDLookUpEdit.EditValue = DBNull.Value;
			}
		}
		private void EthnicityLookUpEdit_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				EthnicityLookUpEdit.EditValue = DBNull.Value;
			}
		}
		private void BenefitTypeLookup_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				BenefitTypeLookup.EditValue = DBNull.Value;
			}
		}
		private void HealthFundIDLookUpEdit_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				HealthFundIDLookUpEdit.EditValue = DBNull.Value;
			}
		}
		private void OccupationGUIDLookUpEdit_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				OccupationGUIDLookUpEdit.EditValue = DBNull.Value;
			}
		}
		private void btnAddPhone_Click(object sender, EventArgs e)
		{
			var cc = new ClientContact();
			cc.ProcessPhoneCall(ClientGUID, ClientFullName);
		}
		private void btnAddDocument_Click(object sender, EventArgs e)
		{
			var cc = new ClientContact();
			if (cc.AddDocument(ClientGUID) == DialogResult.OK)
			{
				RefreshContacts();
			}
		}
		private void grdDocuments_DragDrop(object sender, DragEventArgs e)
		{
			if (e.Data.GetDataPresent(DataFormats.FileDrop))
			{
				// Get the paths of the files that are being dropped
				var filenames = (Array)e.Data.GetData(DataFormats.FileDrop);

				var dr = DevExpress.XtraEditors.XtraMessageBox.Show("Adding file/s: " + Constants.vbCrLf + ResolveShellLink(filenames) + Constants.vbCrLf + Constants.vbCrLf + "Continue?", "Add files to Client", MessageBoxButtons.OKCancel, MessageBoxIcon.Question);
				if (dr == DialogResult.OK)
				{
					ProcessFiles(filenames);
				}
			}
		}
		static private string ResolveShellLink(Array filenames)
		{
			string strLink, strResolved = "";

			for (int i = 0, loopTo = Information.UBound(filenames, 1); i <= loopTo; i++)
			{
				strLink = Conversions.ToString(filenames.GetValue(i));
				strResolved = strResolved + strLink + Constants.vbCrLf;
			}

			return strResolved;
		}
		private void ProcessFiles(Array filenames)
		{
			// save as a contact

			var fs = new vellaLix.MPPresenter.ClientDocumentSave("");

			string s;
			for (int i = 0, loopTo = Information.UBound(filenames, 1); i <= loopTo; i++)
			{
				s = Conversions.ToString(filenames.GetValue(i));
				fs.SaveDocumentProcess(ClientGUID, s, UI.My.MyProject.Computer.FileSystem.GetName(s), vellaLix.MPPresenter.ApplicationEnums.ContactType.Documents);

			}
			RefreshContacts();
		}
		private static void ProcessEmptyDataGrid(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e, string itemsinGrid)
		{
			// Display text if the one of dataGrid views is empty. 

			var noTaskstxt = "No " + itemsinGrid + " recorded for the selected Client";

			var view = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
			var info = (DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)view.GetViewInfo();
			var taskfont = new System.Drawing.Font("Tahoma", 8f, System.Drawing.FontStyle.Regular);
			Rectangle r = info.ViewRects.EmptyRows;
			e.Graphics.DrawString(noTaskstxt, taskfont, System.Drawing.Brushes.Black, r);
		}
		private static void ProcessEmptyDataGrid_Layout(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e, string itemsinGrid)
		{
			// Display text if the one of dataGrid views is empty. 

			var noTaskstxt = "No " + itemsinGrid + " recorded for the selected Client";

			var view = (DevExpress.XtraGrid.Views.Layout.LayoutView)sender;
			var info = (DevExpress.XtraGrid.Views.Layout.ViewInfo.LayoutViewInfo)view.GetViewInfo();
			var taskfont = new System.Drawing.Font("Tahoma", 8f, System.Drawing.FontStyle.Regular);
			Rectangle r = info.ViewRects.ClientRect;
			e.Graphics.DrawString(noTaskstxt, taskfont, System.Drawing.Brushes.Black, r.Location.X + 10, r.Location.Y + 30);
		}
		private void grdContacts_DragDrop(object sender, DragEventArgs e)
		{
			var formats = e.Data.GetFormats(false);
			// Save email...
			string s = formats[0];
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(s, "RenPrivateSourceFolder", false) == 0)
			{
				// we're dragging and Outlook message -> it can be saved as .msg
				// to the client folder 
				var es = new vellaLix.MPPresenter.ClientEmailSave();
				es.SaveEmail(ClientGUID);
			}
			else if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(s, "Windows Mail Messages", false) == 0 | Microsoft.VisualBasic.CompilerServices.Operators.CompareString(s, "Outlook Express Messages", false) == 0 | Microsoft.VisualBasic.CompilerServices.Operators.CompareString(s, "Windows Live Mail Messages", false) == 0)
			{
				// a message from win mail has to be parsed to get
				// the header and body information. we'll save that 
				// as text info in ClientCommunicationLog
				var mimeMessage = LumiSoft.Net.Mime.Mime.Parse((System.IO.Stream)e.Data.GetData("Internet Message (rfc822/rfc1522)"));
				var es = new vellaLix.MPPresenter.ClientEmailSave();
				es.SaveEmail(ClientGUID, mimeMessage);
			}
			RefreshContacts();
		}

		private void ddDocDescription1_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			if (e.Button.Index == 0)
			{
				this.gvDocuments.PostEditor();
				this.gvDocuments.UpdateCurrentRow();
				presenter.SaveContacts();
			}
		}
		private void LoadDictionaries()
		{
			SpellChecker1.UseSharedDictionaries = true;
			// IF we want it to check as we type
			if (_checkAsYouType)
			{
				SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.AsYouType;
			}
			else
			{
				SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.OnDemand;
			}
			// we want it to check in the localised version
			SpellChecker1.ParentContainer = this;
			SpellChecker1.Culture = new System.Globalization.CultureInfo("en-AU");
			SpellChecker1.OptionsSpelling.CheckSelectedTextFirst = DevExpress.Utils.DefaultBoolean.True;
			SpellChecker1.SpellingFormType = DevExpress.XtraSpellChecker.SpellingFormType.Word;
			SpellChecker1.CheckAsYouTypeOptions.CheckControlsInParentContainer = true;
			SpellChecker1.CheckAsYouTypeOptions.ShowSpellCheckForm = true;
			SpellChecker1.CheckAsYouTypeOptions.UnderlineStyle = DevExpress.XtraSpellChecker.UnderlineStyle.WavyLine;
		}
		protected virtual void OnEditorKeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.F7 & (int)e.Modifiers == 0)
			{
				// F7
				try
				{
					SpellChecker1.CheckContainer(((Control)(DevExpress.XtraEditors.MemoEdit)sender).Parent);
				}
				catch (NullReferenceException ex)
				{
				}
			}
		}
		protected virtual void DoCheck(ClientViewMemoEdit ctl)
		{
			if (!string.IsNullOrEmpty(ctl.Text))
			{
				SpellChecker1.Check(ctl);
			}
		}
		private void OnMemoEditEnter(object sender, EventArgs e)
		{
			if (_checkAsYouType)
			{
				SpellChecker1.CheckAsYouTypeOptions.ShowSpellCheckForm = false;
				DoCheck((ClientViewMemoEdit)sender);
			}
		}

		public int CurrentUserID
		{
			get
			{
				return UI.My.MyApplication.CurrentUser.UserID;
			}
		}
		private void btnAddEmail_Click(object sender, EventArgs e)
		{
			var frm = new ClientEmailAdd(ClientGUID);
			frm.ShowDialog();
		}
		private void ddMaritalStatus_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				ddMaritalStatus.EditValue = DBNull.Value;
			}
		}

		private void UpdateTaskCount()
		{
			// create the little number "cup" to show how many tasks are outstanding
			int TasksOutstanding = 0;

			foreach (vellaLix.Data.Task t in Client.Task)
			{
				if (!t.Completed)
					TasksOutstanding += 1;
			}

			int s = TasksOutstanding;

			switch (s)
			{
				case 0:
					{
						this.tbpTasks.CaptionImage = UI.My.Resources.Resources.cabinet_16;
						break;
					}

				default:
					{
						if (TasksOutstanding < 10)
							this.tbpTasks.CaptionImage = ImagesRedNumeric.Images[TasksOutstanding - 1];
						else
							this.tbpTasks.CaptionImage = ImagesRedNumeric.Images[9];
						break;
					}
			}
		}
		private void ClientLayout_ShowCustomization(object sender, EventArgs e)
		{
			// since layout has been altered, ensure new layout is
			// saved as the last state. We'll also - impliedly -
			// load our new layout and apply our security settings
			SaveLayout(true);
		}
		public int CancellationQty
		{
			set
			{
				txtCancellationQty.Text = Conversions.ToString(value);
			}
		}
		private void ClientTitleGUIDLookUpEdit_EditValueChanged(object sender, EventArgs e)
		{
			DevExpress.Xpo.XPCollection<vellaLix.Data.Titles> lookup;
			lookup = _titleList;

			if (!Information.IsDBNull(ClientTitleGUIDLookUpEdit.EditValue))
			{
				var EmptyGUID = System.Guid.Empty;
				if (!EmptyGUID.Equals(ClientTitleGUIDLookUpEdit.EditValue))
				{
					// it's a good title guid
					var t = lookup.Lookup(ClientTitleGUIDLookUpEdit.EditValue);
					if (!Information.IsNothing(t) && !Information.IsNothing(t.TitleGender))
					{
						// we have a gender based on our title
						// now we'll push that value to the client
						ddGender.EditValue = t.TitleGender;
						ddGender.Refresh();
					}
				}
			}
		}
		private void ddCurrentReferral_CheckedChanged(object sender, EventArgs e)
		{
			if (((DevExpress.XtraEditors.CheckEdit)sender).Checked)
			{
				// we want to ensure that no other referral is checked
				object s = this.gvReferral2.GetFocusedRowCellValue(colReferralGUID);
				ddCurrentReferral.CheckedChanged -= ddCurrentReferral_CheckedChanged;
				foreach (vellaLix.Data.Referral r in Client.Referrals)
				{
					if (!r.ReferralGUID.Equals(s))
						r.IsCurrentReferral = false;
					else r.IsCurrentReferral = true;
				}
				ddCurrentReferral.CheckedChanged += ddCurrentReferral_CheckedChanged;
			}
		}
		private void SpellChecker1_CheckCompleteFormShowing(object sender, DevExpress.XtraSpellChecker.FormShowingEventArgs e)
		{
			// ensure we don't show the complete spell-check dialog
			// if we're using check-as-you-type
			if (_checkAsYouType)
			{
				e.Handled = true;
			}
		}
		internal void SaveSpellingOptions()
		{
			this.SpellChecker1.SaveToRegistry(SpellCheckerOptionsRegLocation);
		}
		private void LoadSpellingOptions()
		{
			this.SpellChecker1.RestoreFromRegistry(SpellCheckerOptionsRegLocation);
		}
		private void btnPrint_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			System.Guid CGUID;
			try
			{
				if (!Information.IsDBNull(this.gvContacts.GetFocusedRowCellValue(this.colContactGuidContacts)))
				{
					CGUID = ((System.Guid?)this.gvContacts.GetFocusedRowCellValue(this.colContactGuidContacts)).GetValueOrDefault();
					DevExpress.XtraReports.UI.XtraReportExtensions.PrintDialog(new rptClientPhoneCallPrint(CGUID, false));
				}
			}
			catch (Exception ex)
			{
				DevExpress.XtraEditors.XtraMessageBox.Show("Error loading/printing report" + Constants.vbCrLf + "Error msg: " + ex.Message, "Unable to load report", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
		}
		private void PrintAllContacts()
		{
			try
			{
				DevExpress.XtraReports.UI.XtraReportExtensions.ShowPreview(new rptClientPhoneCallPrint(ClientGUID, true));
			}
			catch (Exception ex)
			{
				DevExpress.XtraEditors.XtraMessageBox.Show("Error loading/printing report" + Constants.vbCrLf + "Error msg: " + ex.Message, "Unable to load report", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
		}

		private void btnPrintAllContacts_Click(object sender, EventArgs e)
		{
			PrintAllContacts();
		}

		private bool PrintCurrentDocument(string FilePath)
		{
			bool Result;
			// we assume that the FilePath contains the Client folder!
			string RelativeFilePath = FilePath;

			// add the local document path first
			string FullFilePath = UI.My.MyApplication.MPS.LocalDocumentFolder + RelativeFilePath;
			if (!System.IO.File.Exists(FullFilePath))
			{
				FullFilePath = UI.My.MyApplication.MPS.RemoteDocumentPath + RelativeFilePath;
				if (!System.IO.File.Exists(FullFilePath))
				{
					DevExpress.XtraEditors.XtraMessageBox.Show("File not found in either the Local or Network document locations specified in Options > Documents", "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					Result = false;
					return Result;
				}
			}

			PrintDocument(FullFilePath);

			Result = true;
			return Result;
		}

		private void PrintAllDocuments()
		{
			string FullPath = "";
			if (DevExpress.XtraEditors.XtraMessageBox.Show("Print all Documents to the default printer?", "Confirm print action", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == DialogResult.OK)
			{
				try
				{
					foreach (vellaLix.Data.Contacts item in ContactsDocDataset)
					{
						var doc = item;
						if (!Information.IsDBNull(doc.DocumentLocation))
						{
							if (doc.ContactTypes.ContactTypeID == 4) // Document
							{
								bool DocFound = false;
								FullPath = UI.My.MyApplication.MPS.LocalDocumentFolder + doc.DocumentLocation;

								if (!System.IO.File.Exists(FullPath))
								{
									FullPath = UI.My.MyApplication.MPS.RemoteDocumentPath + doc.DocumentLocation;
									if (System.IO.File.Exists(FullPath))
										DocFound = true;
								}
								else
								{
									DocFound = true;
								}
								if (DocFound)
								{
									PrintDocument(FullPath);
								}
							}
						}
					}
				}
				catch (Exception ex)
				{
					DevExpress.XtraEditors.XtraMessageBox.Show("Error printing file" + Constants.vbCrLf + "Error msg: " + ex.Message + Constants.vbCrLf + FullPath, "Unable to open file", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				}
			}
		}

		private void PrintDocument(string filepath)
		{
			try
			{
				using (var prc = new Process())
				{
					var startInfo = prc.StartInfo;
					startInfo.FileName = filepath;
					startInfo.Verb = "Print";
					startInfo.WindowStyle = ProcessWindowStyle.Hidden;
					prc.Start();
				}
			}
			catch (Exception ex)
			{
				Interaction.MsgBox(string.Format("Error trying to print document {0}{1}{2}", filepath, Constants.vbCrLf, ex.Message));
			}
		}

		private void btnPrintDoc_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			PrintCurrentDocument(Conversions.ToString(gvDocuments.GetFocusedRowCellValue(colDocumentLocation)));
		}

		private void btnPrintAllDocs_Click(object sender, EventArgs e)
		{
			PrintAllDocuments();
		}

		private void btnDeleteDoc_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			DeleteDocument();
		}

		private void btnDeletePhoneEmail_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
		{
			DeleteContact();
		}

		internal void PrintClientHistory()
		{
			// get the fieldlist
			var lp = new vellaLix.MPPresenter.LayoutProcessor();
			var fieldList = lp.GetFieldListFromLayoutFile(vellaLix.MPPresenter.ApplicationEnums.ClientDetailsSection.ClientDetail, clientDetailsLayout);
			// now call the report
			DevExpress.XtraReports.UI.XtraReportExtensions.ShowPreviewDialog(new ClientHistoryOutput(Client.ClientFirstLastName, fieldList, ClientHistory.get_Object(0)));
		}
		internal void PrintConsultationNotes()
		{
			// get the fieldlist
			var lp = new vellaLix.MPPresenter.LayoutProcessor();
			var fieldList = lp.GetFieldListFromLayoutFile(vellaLix.MPPresenter.ApplicationEnums.ClientDetailsSection.Consultation, clientDetailsLayout);
			// Print the ConsultationOutput and ConsultationSubreport

			DevExpress.Xpo.DB.SelectedData apptsx = vellaLix.Data.vwClientAppointments.GetSelectedData("WHERE TM1.ClientGUID = '" + ClientGUID + "' AND AppointmentStartTime < '" + Strings.Format(DateAndTime.Now, "yyyy-MM-dd") + "'", "ORDER BY AppointmentStartTime DESC");
			DevExpress.XtraReports.UI.XtraReportExtensions.ShowPreviewDialog(new ConsultationOutput(Client.ClientFirstLastName, fieldList, apptsx));
		}
	}
}
