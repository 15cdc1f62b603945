/*
 * Windows Forms report screen that shows Medicare claim records in four grids (all, complete,
 * failed, pending) bound to one shared XPView. The constructor wires the Load and FormClosing
 * handlers, sets the registry paths used for grid layouts, builds the designer controls and the
 * warning flyout, and loads practitioners. GetData checks the date range and creates a new
 * presenter, which pulls data and hands it back through the ReportData setter; each grid then
 * narrows the rows by ClaimStatus. The _presenter field is assigned only in GetData, so the
 * status-check handlers work only after a report has been generated.
 */
using DevExpress.Data;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.ComponentModel;


namespace vellaLix.UI
{
	public partial class MedicareClaimReport : DevExpress.XtraEditors.XtraForm, MPPresenter.IMedicareClaimReport
	{

		/// <summary>
		/// Each setter here unhooks the form's handler from the old repository item and hooks it to
		/// the new one, so a swapped item keeps exactly one subscription. Synchronized locks on the
		/// form instance for the duration of the set.
		/// </summary>
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcessClaimx
		{
			get
			{
				return _btnProcessClaimx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ButtonPressedEventHandler obj = btnProcessClaim_ButtonClick;
				if (_btnProcessClaimx != null)
				{
					_btnProcessClaimx.ButtonClick -= obj;
				}
				_btnProcessClaimx = value;
				if (_btnProcessClaimx != null)
				{
					_btnProcessClaimx.ButtonClick += obj;
				}
			}
		}

		/// <summary>
		/// Plain setter with no event wiring: this item has no handler attached by the form.
		/// </summary>
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnResubmitDisabledx
		{
			get
			{
				return _btnResubmitDisabledx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btnResubmitDisabledx = value;
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit btnCheckStatusDisabledx
		{
			get
			{
				return _btnCheckStatusDisabledx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btnCheckStatusDisabledx = value;
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit repoTextEditx
		{
			get
			{
				return _repoTextEditx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_repoTextEditx = value;
			}
		}

		/// <summary>
		/// Same swap pattern as btnProcessClaimx, keeping lnkPaymentIDx_OpenLink attached to
		/// whichever hyperlink item is current.
		/// </summary>
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkPaymentIDx
		{
			get
			{
				return _lnkPaymentIDx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				OpenLinkEventHandler obj = lnkPaymentIDx_OpenLink;
				if (_lnkPaymentIDx != null)
				{
					_lnkPaymentIDx.OpenLink -= obj;
				}
				_lnkPaymentIDx = value;
				if (_lnkPaymentIDx != null)
				{
					_lnkPaymentIDx.OpenLink += obj;
				}
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkInvoiceIDx
		{
			get
			{
				return _lnkInvoiceIDx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				OpenLinkEventHandler obj = lnkInvoiceIDx_OpenLink;
				if (_lnkInvoiceIDx != null)
				{
					_lnkInvoiceIDx.OpenLink -= obj;
				}
				_lnkInvoiceIDx = value;
				if (_lnkInvoiceIDx != null)
				{
					_lnkInvoiceIDx.OpenLink += obj;
				}
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkClaimIDx
		{
			get
			{
				return _lnkClaimIDx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				OpenLinkEventHandler obj = lnkClaimIDx_OpenLink;
				if (_lnkClaimIDx != null)
				{
					_lnkClaimIDx.OpenLink -= obj;
				}
				_lnkClaimIDx = value;
				if (_lnkClaimIDx != null)
				{
					_lnkClaimIDx.OpenLink += obj;
				}
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit ddResubmittedDatex
		{
			get
			{
				return _ddResubmittedDatex;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ddResubmittedDatex = value;
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPractitionerx
		{
			get
			{
				return _ddPractitionerx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ddPractitionerx = value;
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit ddNotesx
		{
			get
			{
				return _ddNotesx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Clicks on the memo editor's buttons go to ddNotesx_ButtonClick; the handler
				// moves with the item when it is replaced.
				ButtonPressedEventHandler obj = ddNotesx_ButtonClick;
				if (_ddNotesx != null)
				{
					_ddNotesx.ButtonClick -= obj;
				}
				_ddNotesx = value;
				if (_ddNotesx != null)
				{
					_ddNotesx.ButtonClick += obj;
				}
			}
		}

		/// <summary>
		/// The reset button keeps btnResetGrids_Click subscribed across reassignment; a null value
		/// just leaves it unhooked.
		/// </summary>
		internal virtual DevExpress.XtraEditors.SimpleButton btnResetGrids
		{
			get
			{
				return _btnResetGrids;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = btnResetGrids_Click;
				if (_btnResetGrids != null)
				{
					_btnResetGrids.Click -= obj;
				}
				_btnResetGrids = value;
				if (_btnResetGrids != null)
				{
					_btnResetGrids.Click += obj;
				}
			}
		}

		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
		{
			get
			{
				return _LayoutControlItem11;
			}
			[MethodImplAttribute(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem11 = value;
			}
		}

		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn75
		{
			get
			{
				return _GridColumn75;
			}
			[MethodImplAttribute(MethodImplOptions.Synchronized)]
			set
			{
				_GridColumn75 = value;
			}
		}

		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn76
		{
			get
			{
				return _GridColumn76;
			}
			[MethodImplAttribute(MethodImplOptions.Synchronized)]
			set
			{
				_GridColumn76 = value;
			}
		}

		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn77
		{
			get
			{
				return _GridColumn77;
			}
			[MethodImplAttribute(MethodImplOptions.Synchronized)]
			set
			{
				_GridColumn77 = value;
			}
		}

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colLinkedToMedicareHistoryGuid
		{
			get
			{
				return _colLinkedToMedicareHistoryGuid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colLinkedToMedicareHistoryGuid = value;
			}
		}

		/// <summary>
		/// Same swap pattern, routing the go-to-linked-record button clicks to
		/// btnGoToLinkedRecordx_ButtonClick.
		/// </summary>
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToLinkedRecordx
		{
			get
			{
				return _btnGoToLinkedRecordx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ButtonPressedEventHandler obj = btnGoToLinkedRecordx_ButtonClick;
				if (_btnGoToLinkedRecordx != null)
				{
					_btnGoToLinkedRecordx.ButtonClick -= obj;
				}
				_btnGoToLinkedRecordx = value;
				if (_btnGoToLinkedRecordx != null)
				{
					_btnGoToLinkedRecordx.ButtonClick += obj;
				}
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToLinkedRecordDisabledx
		{
			get
			{
				return _btnGoToLinkedRecordDisabledx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btnGoToLinkedRecordDisabledx = value;
			}
		}

		#region    Constructors

		/// <summary>
		/// The registry paths are set before InitializeComponent so they exist before Load runs.
		/// InitialiseFlyout must follow InitializeComponent because it uses LayoutControl1 as the
		/// flyout owner.
		/// </summary>
		public MedicareClaimReport() : base()
		{

			Load += MedicareClaimReport_Load;
			FormClosing += MedicareClaimReport_FormClosing;
			regKeyMedicareClaimReport = "Software\\symeLin\\vellaLix\\layouts\\MedicareClaimReport";
			regKeyMedicareClaimReport_Complete = "Software\\symeLin\\vellaLix\\layouts\\MedicareClaimReport_Complete";
			regKeyMedicareClaimReport_Failed = "Software\\symeLin\\vellaLix\\layouts\\MedicareClaimReport_Failed";
			regKeyMedicareClaimReport_Pending = "Software\\symeLin\\vellaLix\\layouts\\MedicareClaimReport_Pending";
			ShowingInvalid = true;

			//This call is required by the Windows Form Designer.
			InitializeComponent();

			InitialiseFlyout();

			this.Icon = UI.My.Resources.Resources.bpa;

			LoadPractitioners();

		}

		#endregion

		private void btnExcel_Click(System.Object sender, System.EventArgs e)
		{
			// Exports whichever grid view GetSelectedGridView returns, so the active tab decides
			// what goes to Excel.
			MainForm.ExportReportToExcel(GetSelectedGridView(), "MedicareClaimReport", null);
		}

		private void btnPrintPreview_Click(System.Object sender, System.EventArgs e)
		{
			GetSelectedGridView().GridControl.ShowPrintPreview();
		}

		/// <summary>
		/// Layout handling order matters. First the current layouts are saved under
		/// "&lt;key&gt;Temp", then the stored layouts are restored. If UpdateRequired is set, the
		/// Temp copies are applied again, overriding the stored ones. The Temp keys are always
		/// deleted afterwards.
		/// </summary>
		private void MedicareClaimReport_Load(System.Object sender, System.EventArgs e)
		{
			MainForm.GridShowFindPanelAndDisableFilters(gView);

			string tempKeyMain = string.Format("{0}Temp", this.regKeyMedicareClaimReport);
			this.gvAll.SaveLayoutToRegistry(tempKeyMain);

			string tempKeyComplete = string.Format("{0}Temp", this.regKeyMedicareClaimReport_Complete);
			this.gvComplete.SaveLayoutToRegistry(tempKeyComplete);

			string tempKeyFailed = string.Format("{0}Temp", this.regKeyMedicareClaimReport_Failed);
			this.gvFailed.SaveLayoutToRegistry(tempKeyFailed);

			string tempKeyPending = string.Format("{0}Temp", this.regKeyMedicareClaimReport_Pending);
			this.gvPending.SaveLayoutToRegistry(tempKeyPending);

			//restore the main program layouts
			this.gvAll.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport);
			this.gvComplete.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport_Complete);
			this.gvFailed.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport_Failed);
			this.gvPending.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport_Pending);

			//if required restore the user modified layouts
			if ((UpdateRequired))
			{
				this.gvAll.RestoreLayoutFromRegistry(tempKeyMain);
				this.gvComplete.RestoreLayoutFromRegistry(tempKeyComplete);
				this.gvFailed.RestoreLayoutFromRegistry(tempKeyFailed);
				this.gvPending.RestoreLayoutFromRegistry(tempKeyPending);
			}

			// The false argument stops DeleteSubKeyTree from throwing when a Temp key is absent.
			My.MyProject.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKeyMain, false);
			My.MyProject.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKeyComplete, false);
			My.MyProject.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKeyFailed, false);
			My.MyProject.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKeyPending, false);

			// MouseDown opens a cell editor on the first press, so button and link editors in
			// cells react to a single click instead of needing one click to focus and another to
			// activate.
			this.gvAll.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
			this.gvComplete.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
			this.gvFailed.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
			this.gvPending.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;

			// These columns are hidden after the layouts are restored, so a stored layout cannot
			// make them visible again. Removing them from the customization form also stops the
			// user re-adding them.
			colDebugProcessClaim.Visible = false;
			colDebugProcessPayment.Visible = false;
			colDebugProcessClaim.OptionsColumn.ShowInCustomizationForm = false;
			colDebugProcessPayment.OptionsColumn.ShowInCustomizationForm = false;

			colProcessClaim_Complete.Visible = false;
			colProcessPayment_Complete.Visible = false;
			colProcessClaim_Complete.OptionsColumn.ShowInCustomizationForm = false;
			colProcessPayment_Complete.OptionsColumn.ShowInCustomizationForm = false;

			colProcessClaim_Failed.Visible = false;
			colProcessPayment_Failed.Visible = false;
			colProcessClaim_Failed.OptionsColumn.ShowInCustomizationForm = false;
			colProcessPayment_Failed.OptionsColumn.ShowInCustomizationForm = false;

			colProcessClaim_Pending.Visible = false;
			colProcessPayment_Pending.Visible = false;
			colProcessClaim_Pending.OptionsColumn.ShowInCustomizationForm = false;
			colProcessPayment_Pending.OptionsColumn.ShowInCustomizationForm = false;


		}

		private void btnClose_Click(System.Object sender, System.EventArgs e)
		{
			this.Close();
		}

		#region Report Generation
		/// <summary>
		/// When the radio group value is 102, the From and To dates must both be set; that is the
		/// same value that enables the date pickers. The check returns before the wait dialog is
		/// shown, so nothing needs hiding on that path.
		/// </summary>
		private void GetData()
		{
			if ((rgrpDate.EditValue.Equals(102)))
			{
				// The non-short-circuit | evaluates both comparisons. DateTime.MinValue is what an
				// empty DateEdit reports here, so either blank picker fails the check.
				if ((dteFrom.DateTime.Equals(DateTime.MinValue) | dteTo.DateTime.Equals(DateTime.MinValue)))
				{
					DevExpress.XtraEditors.XtraMessageBox.Show("Please select both a 'From' and 'To' date.", "Date Selection Missing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					return;
				}
			}

			try
			{
				My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
				// A new presenter is built on every call and replaces the previous one. The
				// presenter's GetReportData is expected to push its result back through
				// ReportData.
				_presenter = new MPPresenter.MedicareClaimReportPresenter(this);
				_presenter.GetReportData();
			}
			catch (Exception ex)
			{
				DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Error retrieving Medicare Claim Report data.{0}{1}", "\r\n", ex.Message), "Report Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
			finally
			{
				// The finally block hides the wait dialog even when the presenter throws and the
				// error box is shown.
				My.MyProject.Forms.MainForm.HideNewWaitDialog();
			}
		}

		/// <summary>
		/// Write-only property used by the presenter. The same XPView is bound to all four grids,
		/// and each view filters it by ClaimStatus. For example, a row with status 'REJECTED'
		/// appears in gvFailed and gvAll but not in gvComplete or gvPending.
		/// </summary>
		public DevExpress.Xpo.XPView ReportData
		{
			set
			{
				// DataMember is cleared so the grid binds to the XPView itself rather than to a
				// named member of it.
				grdAll.DataMember = "";
				grdAll.DataSource = value;

				grdComplete.DataMember = "";
				grdComplete.DataSource = value;

				grdFailed.DataMember = "";
				grdFailed.DataSource = value;

				grdPending.DataMember = "";
				grdPending.DataSource = value;



				// These status lists do not overlap, so a given row shows in at most one of the
				// failed, complete and pending grids.
				gvFailed.ActiveFilterString = "([ClaimStatus] = 'FAILED' OR [ClaimStatus] = 'REJECTED' OR [ClaimStatus] = 'LOST' OR [ClaimStatus] = 'DELAYED' OR [ClaimStatus] = 'DUPLICATE')";
				gvComplete.ActiveFilterString = "([ClaimStatus] = 'COMPLETE' OR [ClaimStatus] = 'PROCESSED')";
				gvPending.ActiveFilterString = "([ClaimStatus] = 'NEW' OR [ClaimStatus] = 'WITH MEDICARE' OR [ClaimStatus] = 'OK')";

				// ShowInvalidChange runs after the filters are set and before the refreshes, so
				// whatever it changes is picked up by the RefreshData calls below.
				ShowInvalidChange();

				gvFailed.RefreshData();
				gvPending.RefreshData();
				gvComplete.RefreshData();
				gvAll.RefreshData();
			}
		}

		public int FilterValue
		{
			// Conversions.ToInteger throws if the radio group's EditValue cannot be converted, for
			// example when it is null.
			get { return Conversions.ToInteger(rgrpDate.EditValue); }
		}
		#endregion

		private void btnGetData_Click(System.Object sender, System.EventArgs e)
		{
			GetData();
		}

		public GridView gView
		{
			get { return gvAll; }
		}
		/// <summary>
		/// One checkbox drives all four views together. When it is on, each view gets the auto
		/// filter row, header filter buttons and the default filter panel. When it is off, the
		/// filter panel is never shown and the header buttons revert to default.
		/// </summary>
		private void chkFilter_CheckedChanged(System.Object sender, System.EventArgs e)
		{
			gvAll.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
			gvComplete.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
			gvFailed.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
			gvPending.OptionsView.ShowAutoFilterRow = chkFilter.Checked;

			if (chkFilter.Checked)
			{
				gvAll.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
				gvAll.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;

				gvComplete.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
				gvComplete.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;

				gvFailed.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
				gvFailed.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;

				gvPending.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
				gvPending.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
			}
			else
			{
				gvAll.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
				gvAll.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;

				gvComplete.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
				gvComplete.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;

				gvFailed.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
				gvFailed.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;

				gvPending.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
				gvPending.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
			}
		}

		/// <summary>
		/// Supplies the signed-in user's ID to the presenter through the view interface.
		/// </summary>
		public int get_UserID()
		{
			return My.MyApplication.CurrentUser.UserID;
		}

		#region Flyout
		/// <summary>
		/// Requires InitialiseFlyout to have run first; before that, _fp is null.
		/// </summary>
		public void ShowFlyout()
		{
			_fp.FlyoutPanel1.ShowPopup();
		}

		/// <summary>
		/// The flyout is anchored to LayoutControl1 and added to the form's controls, then hidden
		/// straight away so it stays out of view until ShowFlyout is called.
		/// </summary>
		public void InitialiseFlyout()
		{
			_fp = new ReportFlyoutWarning();
			_fp.FlyoutPanel1.OwnerControl = LayoutControl1;

			this.Controls.Add(_fp);

			_fp.FlyoutPanel1.HidePopup(true);
		}
		#endregion

		/// <summary>
		/// The date pickers are usable only for radio value 102, the same value GetData checks
		/// before requiring both dates.
		/// </summary>
		private void rgrpDate_EditValueChanged(System.Object sender, System.EventArgs e)
		{
			dteFrom.Enabled = rgrpDate.EditValue.Equals(102);
			dteTo.Enabled = rgrpDate.EditValue.Equals(102);
		}

		public DateTime get_FromDate()
		{
			return dteFrom.DateTime;
		}

		public DateTime get_ToDate()
		{
			return dteTo.DateTime;
		}
		/// <summary>
		/// The sender is the in-place button editor, whose Parent is the grid control. Its MainView
		/// gives the view the click came from, so one handler serves all four grids. The values are
		/// read from the focused row, and the presenter's returned text is shown as the message.
		/// GetData then reloads everything and creates a new presenter.
		/// </summary>
		private void btnCheckStatus_ButtonClick(System.Object sender, ButtonPressedEventArgs e)
		{
			GridView gv = (GridView)((GridControl)((DevExpress.XtraEditors.ButtonEdit)sender).Parent).MainView;
			DevExpress.XtraEditors.XtraMessageBox.Show(_presenter.CheckStatus(gv.GetFocusedRowCellValue("ClaimID"), gv.GetFocusedRowCellValue("MedicareClaimHistoryGUID"), gv.GetFocusedRowCellValue("AuthGroupID")), string.Format("Claim Status for ClaimID {0}", Conversions.ToString(gv.GetFocusedRowCellValue("ClaimID"))), MessageBoxButtons.OK, MessageBoxIcon.Information);
			GetData();
		}

		/// <summary>
		/// Walks the visible rows in display order. GetVisibleRowHandle returns InvalidRowHandle
		/// once the index passes the last visible row, which ends the loop. An empty view skips the
		/// loop but still reloads the data. The text returned by each CheckStatus call is
		/// discarded; only the reload afterwards shows the results.
		/// </summary>
		private void CheckStatusAll(GridView gv)
		{
			int row = 0;
			int rowValue = gv.GetVisibleRowHandle(row);

			My.MyProject.Forms.MainForm.ShowNewWaitDialog("Checking Status...");
			while (!(rowValue == DevExpress.XtraGrid.GridControl.InvalidRowHandle))
			{
				_presenter.CheckStatus(gv.GetRowCellValue(rowValue, "ClaimID"), gv.GetRowCellValue(rowValue, "MedicareClaimHistoryGUID"), gv.GetRowCellValue(rowValue, "AuthGroupID"));
				// The next index comes from GetNextVisibleRow on the index itself, so rows hidden
				// by the view's filter are not checked.
				row = gv.GetNextVisibleRow(row);
				rowValue = gv.GetVisibleRowHandle(row);
			}

			My.MyProject.Forms.MainForm.HideNewWaitDialog();
			GetData();
		}

	}
}
