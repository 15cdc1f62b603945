using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraTreeList;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
	public partial class MainForm : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro
	{
		private void ShowAlertControl(string title, string message)
		{
			DevExpress.XtraBars.Alerter.AlertInfo info = new DevExpress.XtraBars.Alerter.AlertInfo(title, message);
			var _with1 = AlertControl1;
			_with1.AutoFormDelay = 10800000;
			_with1.AllowHtmlText = false;
			_with1.Show(this, info);
		}

		public void ShowNotifier(vellaLix.Data.Notes Note)
		{
			_NotificationID = Note.NoteGUID;
			string Title = Note.NoteCreated.ToString();
            string Message = Note.NoteText;

            if ( string.IsNullOrEmpty(Message))  { Message = "No message body set"; }

			if ( string.IsNullOrEmpty(Title))  { Title = "No Title"; }

			ShowAlertControl(Title, Message);
		}

		private void barbtnitemInvoices_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetInvoiceView();
		}

		public bool GetInvoiceView()
		{
			bool rtnValue = false;
			if ( ! PermittedToRun(2000) )
			{
				return rtnValue;
			}

			System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

			try
			{
				System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
				if ( System.Windows.Forms.Application.OpenForms["InvoiceMasterForm"] == null)
				{
					InvoiceMasterForm frmIM = new InvoiceMasterForm();
					frmIM.MdiParent = this;
					frmIM.Show();
					frmIM.BringToFront();
				}
				else
				{
					Form frmIM = (Form) (System.Windows.Forms.Application.OpenForms["InvoiceMasterForm"]);
					frmIM.Show();
					frmIM.BringToFront();
				}
			}
			finally
			{
				System.Windows.Forms.Cursor.Current = crGLCursor;
			}

			return true;
		}

		internal void AddToMostRecentList(string name, MainForm.MRUArrayList arList)
		{
			arList.InsertElement(name);
		}

		private void InitMostRecentList(MainForm.MRUArrayList arList, string fileName)
		{
			if ( System.IO.File.Exists(fileName) )
			{
				System.IO.StreamReader file = System.IO.File.OpenText(fileName);
				string fileText = file.ReadLine();
				while (fileText != null)
				{
					AddToMostRecentList(fileText, arList);
					fileText = file.ReadLine();
				}

				file.Close();
			}
		}

		private void SaveMostRecentList(MainForm.MRUArrayList arList, string fileName)
		{
			System.IO.StreamWriter file = default(System.IO.StreamWriter);
			try
			{
				file = System.IO.File.CreateText(fileName);
				for (int i = arList.Count - 1; i >= 0; i--)
				{
					string labelGUID = arList.GetLabelGUID(arList[i].ToString());
					if ( ! labelGUID.Equals(string.Empty) )
					{
						file.WriteLine(string.Format("{0}|{1}|{2}|{3}", labelGUID, arList[i].ToString(), arList.GetLabelChecked(arList[i].ToString()), arList.GetTransactionType(arList[i].ToString())));
					}
				}
				file.Close();
			}
			catch (Exception)
			{
			}
		}

		private void OnClientLabelClicked(object sender, System.EventArgs e)
		{
			OpenClient(sender);
		}

		private void OnTransactionLabelClicked(object sender, System.EventArgs e)
		{
			OpenTransaction(sender);
		}

		private void OpenClient(object sender)
		{
			string ClientGUIDStr = ((AppMenuFileLabel) sender).Tag.ToString();
            string ClientData = ClientGUIDStr + "|" + ((AppMenuFileLabel) sender).Text;

			if ( string.IsNullOrEmpty(ClientGUIDStr) )
			{
				XtraMessageBox.Show("Invalid Client ID - please select the Client from the dropdown list.", "Invalid Client ID recorded", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				arMRUClientList.RemoveElement(ClientGUIDStr);
				return;
			}

			if ( vellaLix.MPPresenter.MainPresenter.ClientExists(ClientGUIDStr) )
			{
                GetClientView(new System.Guid(ClientGUIDStr));
                AddToMostRecentList(ClientData, arMRUClientList);
            }
			else
			{
				XtraMessageBox.Show("Client " + ((AppMenuFileLabel) sender).Text + " is not in the system.", "Client not found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				arMRUClientList.RemoveElement(ClientGUIDStr);
			}
		}

		private void OpenTransaction(object sender)
		{
			if ( GetInvoiceView() )
			{
				string TransGUIDStr = ((AppMenuFileLabel) sender).Tag.ToString();
				if ( TransGUIDStr.Equals(string.Empty) )
				{
					XtraMessageBox.Show("Invoice ID not recognised. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not recognised", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					return;
				}

				string clientID = "";
				int tooltipLen = Strings.Len(((AppMenuFileLabel) sender).ToolTip);
				if ( tooltipLen >= 6 )
				{
					clientID = Strings.Mid(((AppMenuFileLabel) sender).ToolTip, tooltipLen - 6);
				}

				string transactionData = string.Format("{0}|{1}||{2}", TransGUIDStr, ((AppMenuFileLabel) sender).Text, clientID);
				if ( ((InvoiceMasterForm) (System.Windows.Forms.Application.OpenForms["InvoiceMasterForm"])).LoadGLRecord(TransGUIDStr) )
				{
					AddToMostRecentList(transactionData, arMRUTransactionList);
				}
				else
				{
					arMRUTransactionList.RemoveElement(TransGUIDStr);
				}
			}
		}


		private void barbtnItmClientAnalysis_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetClientAnalysis();
		}

		private void GetClientAnalysis()
		{
			if ( PermittedToRun(1013) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					UI.My.MyProject.Forms.ClientReports.MdiParent = this;
					UI.My.MyProject.Forms.ClientReports.Tag = "REPORT";
					UI.My.MyProject.Forms.ClientReports.Show();
					UI.My.MyProject.Forms.ClientReports.BringToFront();

				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		internal static bool PermittedToRun(int PermissionID, bool Silent = false)
		{
			bool rtnValue = vellaLix.Data.PermissionsManager.HasPermission(PermissionID);

			if ( rtnValue == false && Silent == false )
			{
				XtraMessageBox
					.Show(string.Format("Permission to carry out the selected action is denied{0}" +
                    "Please see your vellaLix Administrator. (Permission: {1})",
                    Constants.vbCrLf, PermissionID),
					"Permission Denied", MessageBoxButtons.OK,
					MessageBoxIcon.Information);
			}
			return rtnValue;
		}


		private void barbtnitemDraftInvoices_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetDraftInvoices();
		}

		private void barbtnitmApptNotInvoiced_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetAppointmentsNotInvoiced();
		}

		private void barbtnitmApptSummary_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetAppointmentSummaryReport();
		}

		private void barbtnitmClientBirthdays_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetClientBirthdayList();
		}

		private void barbtnitmClientExport_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetContactDetailsExport();
		}

		private void barbtnitmClientStats_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetClientStats();
		}

		private void barbtnitmItemSalesReport_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetItemSalesReport();
		}

		private void barbtnitmOutstandingBalance_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetOutstandingBalanceReport();
		}

		private void barbtnitmOutstandingInvoices_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetOutstandingInvoices();
		}

		private void barbtnitmPaymentDetails_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetBankingReport();
		}

		private void barbtnitmReferralReport_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetReferralReport();
		}

		private void barbtnitmTransactionSummary_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
		{
			GetTransactionSummary();
		}

		private void GetHIServiceAuditLog()
		{
			if ( PermittedToRun(1031) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;

					HIServiceAuditLogReport frmLogReport = UI.My.MyProject.Forms.HIServiceAuditLogReport;
					frmLogReport.Tag = "REPORT";
					frmLogReport.MdiParent = this;
					frmLogReport.Show();
					frmLogReport.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}
		private void GetHIServiceErrorLog()
		{
			if ( PermittedToRun(1017) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;

					HIServiceErrorLogReport frmLogReport = UI.My.MyProject.Forms.HIServiceErrorLogReport;
					frmLogReport.Tag = "REPORT";
					frmLogReport.MdiParent = this;
					frmLogReport.Show();
					frmLogReport.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetClientStats()
		{
			if ( PermittedToRun(1006) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					ClientStats frmCS = UI.My.MyProject.Forms.ClientStats;
					frmCS.Tag = "REPORT";
					frmCS.MdiParent = this;
					frmCS.Show();
					frmCS.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetDraftInvoices()
		{
			if ( PermittedToRun(1001) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					DraftInvoices frmDrafts = UI.My.MyProject.Forms.DraftInvoices;
					frmDrafts.Tag = "REPORT";
					frmDrafts.MdiParent = this;
					frmDrafts.Show();
					frmDrafts.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetFullClientList()
		{
			if ( PermittedToRun(1012) )
			{
				ShowNewWaitDialog("Loading Client List...");
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;
				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					ClientExportExtended frmC = UI.My.MyProject.Forms.ClientExportExtended;
					frmC.Tag = "REPORT";
					frmC.MdiParent = this;
					frmC.Show();
					frmC.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
				HideNewWaitDialog();
			}
		}

		private void GetContactDetailsExport()
		{
			if ( PermittedToRun(1003) )
			{
				using (ContactDetailExportForm frmExport = new ContactDetailExportForm(null))
				{
					frmExport.StartPosition = FormStartPosition.CenterScreen;
					frmExport.ShowDialog();
				}
			}
		}

		private void GetTaskMasterReport()
		{
			if ( PermittedToRun(1023) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;

					var frmTasks = new TasksMasterReport();
					frmTasks.Tag = "REPORT";
					frmTasks.MdiParent = this;
					frmTasks.Show();
					frmTasks.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetAppointmentSummaryReport()
		{
			if ( PermittedToRun(1002) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;

					var frmAppts = new AppointmentSummaryReport();
					frmAppts.Tag = "REPORT";
					frmAppts.MdiParent = this;
					frmAppts.Show();
					frmAppts.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetNoFutureBookingsSummaryReport()
		{
			if (PermittedToRun(1002))
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;

					var frmAppts = new NoFutureBookingsSummaryReport();
					frmAppts.Tag = "REPORT";
					frmAppts.MdiParent = this;
					frmAppts.Show();
					frmAppts.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}


		private void GetAppointmentsNotInvoiced()
		{
			if ( PermittedToRun(1000) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					AppointmentsNotInvoiced frmInvoice = UI.My.MyProject.Forms.AppointmentsNotInvoiced;
					frmInvoice.Tag = "REPORT";
					frmInvoice.MdiParent = this;
					frmInvoice.Show();
					frmInvoice.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetClientBirthdayList()
		{
			if ( PermittedToRun(1005) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;

					var frmClient = new ClientBirthdaysView();
					frmClient.Tag = "REPORT";
					frmClient.MdiParent = this;
					frmClient.Show();
					frmClient.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetItemSalesReport()
		{
			if (PermittedToRun(1004))
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;
				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					ItemSalesReport frmItem = UI.My.MyProject.Forms.ItemSalesReport;
					frmItem.Tag = "REPORT";
					frmItem.MdiParent = this;
					frmItem.Show();
					frmItem.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetOutstandingBalanceReport()
		{
			if ( PermittedToRun(1007) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					OutstandingBalance frmBalance = UI.My.MyProject.Forms.OutstandingBalance;
					frmBalance.Tag = "REPORT";
					frmBalance.MdiParent = this;
					frmBalance.Show();
					frmBalance.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetOutstandingBalanceSummaryReport()
		{
			if ( PermittedToRun(1007) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					OutstandingBalanceSummary frmBalance = UI.My.MyProject.Forms.OutstandingBalanceSummary;
					frmBalance.Tag = "REPORT";
					frmBalance.MdiParent = this;
					frmBalance.Show();
					frmBalance.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetOutstandingInvoices()
		{
			if ( PermittedToRun(1008) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					OutstandingInvoices frmInvoices = UI.My.MyProject.Forms.OutstandingInvoices;
					frmInvoices.Tag = "REPORT";
					frmInvoices.MdiParent = this;
					frmInvoices.Show();
					frmInvoices.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetBankingReport()
		{
			if ( PermittedToRun(1009) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					BankingReport frmB = UI.My.MyProject.Forms.BankingReport;
					frmB.Tag = "REPORT";
					frmB.MdiParent = this;
					frmB.Show();
					frmB.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetReferralReport()
		{
			if ( PermittedToRun(1011) )
			{
				System.Windows.Forms.Cursor crGLCursor = System.Windows.Forms.Cursor.Current;

				try
				{
					System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
					ReferralReport frmR = UI.My.MyProject.Forms.ReferralReport;
					frmR.Tag = "REPORT";
					frmR.MdiParent = this;
					frmR.Show();
					frmR.BringToFront();
				}
				finally
				{
					System.Windows.Forms.Cursor.Current = crGLCursor;
				}
			}
		}

		private void GetTransactionSummary()
		{
			if ( PermittedToRun(1010) )
			{
				var frmTrans = new TransactionReport();
				frmTrans.Tag = "REPORT";
				frmTrans.MdiParent = this;
				frmTrans.Show();
			}
		}
		private void UpdateNavigation(string GroupName, bool IsMDITabClicked = false)
		{
			switch ( GroupName )
			{
				case "Appointments":
				{
					if ( ! IsMDITabClicked )
					{
						GetAppointmentBook();
					}

					break;
				}
				case "Clients":
				{
					if ( ! IsMDITabClicked )
					{
						GetClientView(System.Guid.Empty);
					}

					break;
				}
				case "Invoices":
				{
					if ( ! IsMDITabClicked )
					{
						GetInvoiceView();
					}

					break;
				}
				case "Reminders":
				{
					if ( ! IsMDITabClicked )
					{
						GetReminderView();
					}

					break;
				}
			} // select

			if ( GroupName.ToLower().CompareTo("configure buttons") != 0 &&
				GroupName.ToLower().CompareTo("search") != 0 )
			{
				NavBarControlMain.Groups[string.Format("navgrp{0}", Strings.Replace(GroupName, " ", "", 1, -1, Constants.vbBinaryCompare))]
				                 .Expanded = true;
				UpdateRibbonPages(Strings.Replace(GroupName, " ", "", 1, -1, Constants.vbBinaryCompare));
			}
		}

		private void UpdateRibbonPages(string GroupName)
		{
			foreach (RibbonPage tmpPage in RibbonControl1.Pages)
			{
				if ( tmpPage.Tag . ToString() . Equals(GroupName) )
				{
					tmpPage.Visible = true;
					RibbonControl1.SelectedPage = tmpPage;
				}
				else if ( ! tmpPage.Tag . ToString() . Equals("NoAssociatedNavGroup") )
				{
					tmpPage.Visible = false;
				}
			}
		}

		private void AddNavHandlers()
		{
			if ( My.MyProject.Application._debugStartup )
			{
				Interaction.MsgBox("ANH1");
			}

			XtraTabbedMdiManager1.SelectedPageChanged += XtraTabbedMdiManager1_SelectedPageChanged;
			NavBarControlMain.MouseUp += NavBarControlMain_MouseUp;
			if ( My.MyProject.Application._debugStartup )
			{
				Interaction.MsgBox("ANH2");
			}
		}


		public void ShowNewWaitDialog(string text)
		{
			DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Application.OpenForms["MainForm"], typeof (NewWaitForm), true, true, false);
			DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(text);
		}

		public void HideNewWaitDialog()
		{
			if ( DevExpress.XtraSplashScreen.SplashScreenManager.Default != null && DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible )
			{
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm();
			}
		}
		private void treelistDataMaintenance_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			TreeListHitInfo hitInfo = treelistDataMaintenance.CalcHitInfo(e.Location);

			if ( hitInfo.HitInfoType == HitInfoType.Cell || hitInfo.HitInfoType == HitInfoType.Column )
			{
				if ( ! (Information.IsNothing(hitInfo.Node[treelistcolMaintenanceItem])) )
				{
					GetMaintenanceView(hitInfo.Node.GetValue(treelistcolMaintenanceItem));
				}
			}
		}

		private void treelistLetters_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			TreeListHitInfo hitInfo = treelistLetters.CalcHitInfo(e.Location);

			if ( hitInfo.HitInfoType == HitInfoType.Cell || hitInfo.HitInfoType == HitInfoType.Column )
			{
				if ( ! (Information.IsNothing(hitInfo.Node[treelistcolLetters])) )
				{
					GetLetter(Conversions.ToString(hitInfo.Node.GetValue(treelistcolLetters)));
				}
			}
		}

		private void treelistLetters_GetSelectImage(object sender, DevExpress.XtraTreeList.GetSelectImageEventArgs e)
		{
			e.NodeImageIndex = 61;
		}

		private void treelistDataMaintenance_GetSelectImage(object sender, DevExpress.XtraTreeList.GetSelectImageEventArgs e)
		{
			e.NodeImageIndex = Conversions.ToInteger(e.Node.GetValue(treelistcolImageIndex));
		}

		private System.ComponentModel.BackgroundWorker mbsbgworker
		{
			get { return _mbsbgworker; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var workerEventHandler = new System.ComponentModel.DoWorkEventHandler(mbsbgworker_DoWork);
				var runWorkerCompletedEventHandler = new System.ComponentModel.RunWorkerCompletedEventHandler(mbsbgworker_RunWorkerCompleted);

				System.ComponentModel.BackgroundWorker tmpWorker = _mbsbgworker;
				if ( !(tmpWorker == null) )
				{
					tmpWorker.DoWork -= workerEventHandler;
					tmpWorker.RunWorkerCompleted -= runWorkerCompletedEventHandler;
				}

				_mbsbgworker = value;

				tmpWorker = _mbsbgworker;
				if ( !(tmpWorker == null) )
				{
					tmpWorker.DoWork += workerEventHandler;
					tmpWorker.RunWorkerCompleted += runWorkerCompletedEventHandler;
				}
			}
		}

		private void CheckMBSImportBackground()
		{
			mbsbgworker = new System.ComponentModel.BackgroundWorker();
			mbsbgworker.WorkerSupportsCancellation = true;
			mbsbgworker.RunWorkerAsync();
		}

		private void mbsbgworker_DoWork(object sender, System.ComponentModel.DoWorkEventArgs e)
		{
			var objMBS = new PelvaRio.MBSUpdater(UI.My.MyApplication.MPS.FTPSiteAddress, UI.My.MyApplication.MPS.FTPUsername, UI.My.MyApplication.MPS.FTPPassword);
            mbsUpdateRequired = objMBS.MessageForUpdate();
        }

		private void mbsbgworker_RunWorkerCompleted(object sender, System.ComponentModel.RunWorkerCompletedEventArgs e)
		{
			if ( ! string.IsNullOrEmpty(mbsUpdateRequired) )
			{
				notifyiconMBS = new System.Windows.Forms.NotifyIcon();
			    notifyiconMBS.Icon = My.Resources.Resources.bpa;
				notifyiconMBS.Visible = true;
				notifyiconMBS.ShowBalloonTip(60000, "Bp Allied", mbsUpdateRequired, ToolTipIcon.Info);
			}
		}

		private void notifyiconMBS_BalloonTipClicked(object sender, System.EventArgs e)
		{
			GetMaintenanceView(presenter.GetMaintenanceItem("MBSView"));
		}
	}
}
