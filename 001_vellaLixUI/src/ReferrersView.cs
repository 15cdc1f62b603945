/*
 * Maintains referrer records through a grid and a detail form that share one binding source, with
 * a presenter supplying the referrer collection and the lookup lists through this view's property
 * setters. Edits go through the binding source, and ApplyChanges ends the edit before asking the
 * presenter to save. A delete must pass a permission check, a confirmation prompt and a
 * referential-integrity check before the focused object is deleted; otherwise the related records
 * are shown. Permissions read in the constructor can make every editor read-only, and the chosen
 * secure messaging provider enables only that provider's ID field and search button.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Serialization;
using DevExpress.Xpo;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraPrinting;
using DevExpress.XtraRichEdit;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.Xpo.DB;
using DevExpress.XtraReports.UI;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;

namespace vellaLix.UI
{
	public partial class ReferrersView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IReferrers, IMaintenanceControlGrid
	{

		private readonly MPPresenter.ReferrersPresenter presenter;
		/// <summary>
		/// The host maintenance screen, used to show related records or the records that block a
		/// deletion.
		/// </summary>
		private MPPresenter.IBaseMaintenance _baseMaintenance;
		/// <summary>
		/// Set only in the constructor when permission 3001 is missing, and read on load to show
		/// the read-only warning.
		/// </summary>
		private readonly bool _readOnly = false;

		/// <summary>
		/// Both names are used by GetRecord to find the grid columns holding the focused referrer's
		/// key and its display name.
		/// </summary>
		private const string IDField = "ReferrerGUID";
		private const string FieldName = "ReferrerLastFirstName";

		private MPPresenter.ApplicationEnums.SecureMessagingProvider _secureMessagingProvider;

		private ReportFlyoutWarning _fp;

		#region  Constructors + MPPresenter Implementation 

		/// <summary>
		/// Both Load handlers are attached before InitializeComponent and run in the order
		/// attached. The flyout is created before the permission checks because later code such as
		/// DeleteRecord and the Load handler writes to it. Permission 3002 gates deletion here and
		/// again inside DeleteRecord, so pressing the Delete key is also refused.
		/// </summary>
		public ReferrersView(MPPresenter.IBaseMaintenance BaseMaintenance)
		{
			this.Load += ReferrersMainView_Load;
			this.Load += ReferrersView_Load;

			InitializeComponent();

            InitialiseFlyout();

            MaintenanceGrid.ShowFindPanelAndDisableFilters();
			XpCollection1.Session = null;

			presenter = new MPPresenter.ReferrersPresenter(this);
			_baseMaintenance = BaseMaintenance;

			MaintenanceGridControl.UseEmbeddedNavigator = false;

			if (!Data.PermissionsManager.HasPermission(3002))
			{
				btnDelete.Enabled = false;
			}

			if (!Data.PermissionsManager.HasPermission(3001))
			{
				ReferrerTitleGUIDLookUpEdit.ReadOnly = true;
				ReferrerFirstNameTextEdit.ReadOnly = true;
				ReferrerLastNameTextEdit.ReadOnly = true;
                txtHPII.ReadOnly = true;
                txtHPIO.ReadOnly = true;
                ReferrerPhone1TextEdit.ReadOnly = true;
				ReferrerPhone2TextEdit.ReadOnly = true;
				ReferrerFaxTextEdit.ReadOnly = true;
				ReferrerAddressLine1TextEdit.ReadOnly = true;
				ReferrerAddressLine2TextEdit.ReadOnly = true;
				PostcodeLookUpEdit.ReadOnly = true;
				ReferrerEmailTextEdit.ReadOnly = true;
				ReferrerSecureMessagingProviderLookupEdit.ReadOnly = true;
				ArgusEmailAddressTextEdit.ReadOnly = true;
				ReferralNetUserIDTextEdit.ReadOnly = true;
				ReferralNetSearchButton.Enabled = false;
				ArgusSearchButton.Enabled = false;
				VelviTiaUserIDTextEdit.ReadOnly = true;
				VelviTiaSearchButton.Enabled = false;
				HealthLinkIDTextEdit.ReadOnly = true;
				HealthLinkSearchButton.Enabled = false;
				ReferrerInactiveCheckEdit.ReadOnly = true;
				ReferralSourceGUIDLookUpEdit.ReadOnly = true;
				ReferrerATAPSCodeTextEdit.ReadOnly = true;
				ReferrerATAPSTypeTextEdit.ReadOnly = true;
				btnAddReferrer.Enabled = false;
				ReferrerOrganisationTextEdit.ReadOnly = true;
				ReferrerProviderIDTextEdit.ReadOnly = true;
				rgrpPostcodeStateLookup.ReadOnly = true;

				_readOnly = true;

            }
		}

		/// <summary>
		/// The same collection feeds the grid column's lookup and the detail form's lookup, so both
		/// show the Title text while storing TitleGUID.
		/// </summary>
		public DevExpress.Xpo.XPCollection<Titles> TitlesList
		{
			set
			{
				{
					RepositoryItemLookUpEdit withBlock = ddTitle;
					withBlock.DataSource = value;
					withBlock.DisplayMember = "Title";
					withBlock.ValueMember = "TitleGUID";
				}

				{
					RepositoryItemLookUpEdit withBlock = ReferrerTitleGUIDLookUpEdit.Properties;
					withBlock.DataSource = value;
					withBlock.DisplayMember = "Title";
					withBlock.ValueMember = "TitleGUID";
				}
			}
		}

		public void AddNew()
		{
			ReferrersBindingSource.AddNew();
		}

		/// <summary>
		/// IsValid returns true in every case, so this always pushes pending control edits into the
		/// bound object before the presenter saves.
		/// </summary>
		public void ApplyChanges()
		{
			if (IsValid())
			{
				ReferrersBindingSource.EndEdit();
				presenter.Update();
			}
		}

		public bool IsValid()
		{
			return true;
		}

		public void Cancel()
		{
			ReferrersBindingSource.CancelEdit();
		}

		/// <summary>
		/// The getter returns the presenter's collection, not whatever was last passed to the
		/// setter.
		/// </summary>
		public DevExpress.Xpo.XPCollection<Referrers> ReferrersList
		{
			get
			{
				return presenter.ReferrersList;
			}
			set
			{
				// Binding is suspended while the data source is swapped, and then the grid and the
				// layout control are bound to the same binding source so that they share one
				// current record.
				var withBlock = ReferrersBindingSource;
				withBlock.SuspendBinding();
				withBlock.DataSource = value;
				withBlock.ResumeBinding();

				MaintenanceGridControl.DataSource = ReferrersBindingSource;
				DataLayoutControl1.DataSource = ReferrersBindingSource;
			}
		}

		#endregion

		#region  GRID EVENT HANDLERS 


		private void gvReferrers_FocusedRowObjectChanged(object sender, DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs e)
		{
			// Rows flagged inactive get a pink background on both name editors. Any other row
			// resets to Color.Empty, so the colour from an earlier inactive row does not carry
			// over.
			if (Conversions.ToBoolean(gvReferrers.GetFocusedRowCellValue(colIsInactive)))
			{
				ReferrerFirstNameTextEdit.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
				ReferrerLastNameTextEdit.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
            }
			else
			{
				ReferrerFirstNameTextEdit.BackColor = System.Drawing.Color.Empty;
				ReferrerLastNameTextEdit.BackColor = System.Drawing.Color.Empty;
            }
        }

		private void gvReferrers_FocusedRowChanged(object sender, DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs e)
		{
		}

		private void GridView1_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
		{
			// New rows start with the inactive flag set to 0, which means active.
			gvReferrers.SetFocusedRowCellValue(colReferrerInactive, 0);
		}

		public void ExcelExport(string fileLocation)
		{
			// The main view is switched to gvPrint only for the duration of the export and is then
			// restored, because GetRecord, MaintenanceGrid and the row handlers all work on
			// gvReferrers.
			MaintenanceGridControl.MainView = gvPrint;
			gvPrint.BestFitColumns();
			MainForm.ExportReportToExcel(gvReferrers, string.Format("Data Maintenance - Referrers ({0})", Microsoft.VisualBasic.Strings.Format(DateTime.Now, "yyyyMMdd")));
			MaintenanceGridControl.MainView = gvReferrers;
		}

		public void PrintGrid()
		{

			// When the printing library is unavailable, a message box is shown instead of the
			// print preview.
			if (MaintenanceGridControl.IsPrintingAvailable)
			{
				MaintenanceGridControl.ShowPrintPreview();
			}
			else
			{
				DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
			}
		}

		private void GridView1_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				DeleteRecord();
				// Marking the key as handled stops the grid from also processing Delete itself.
				e.Handled = true;
			}
		}

		public bool CanDeleteRecord(System.Guid RecordID)
		{
			MPPresenter.MaintenanceReferentialIntegrity integrity = new MPPresenter.MaintenanceReferentialIntegrity();
			return integrity.OKToDelete(vellaLix.MPPresenter.ApplicationEnums.MaintenanceTables.Referrer, RecordID);
		}

		public void DeleteRecord()
		{

            // The permission is checked again here because this method can be reached from the
            // Delete key, not only from the button that the constructor disables.
            if (!Data.PermissionsManager.HasPermission(3002))
            {
                _fp.SetMessage("Sorry, you are not allowed to delete this item. Please contact your administrator for assistance.");
                ShowFlyoutWarning();
                return;
            }

            DialogResult tResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);

			if (tResult != DialogResult.OK)
			{
				return;
			}

			Guid RecordID = System.Guid.Empty;
			string RecordName = string.Empty;

			// If no row is focused, the ID becomes Guid.Empty and the name is whatever display
			// text the grid returns.
			GetRecord(ref RecordID, ref RecordName);

			// If the integrity check refuses the deletion, nothing is deleted and the host lists
			// the records that reference this referrer. A Lookup that finds no object in the
			// collection also deletes nothing.
			if (CanDeleteRecord(RecordID))
			{
				Referrers sr = ReferrersList.Lookup(RecordID);
				if (sr != null)
				{
					sr.Delete();
				}
			}
			else
			{
				_baseMaintenance.ShowDeletionRelatedRecords(vellaLix.MPPresenter.ApplicationEnums.MaintenanceTables.Referrer, RecordID, RecordName);
			}

		}

		#endregion

		public DevExpress.Xpo.XPCollection<ReferralSource> ReferralSource
		{
			set
			{
				//Sets the datasource property for the referral source lookups
				{
					RepositoryItemLookUpEdit withBlock = ddReferralSource;
					withBlock.DataSource = value;
					withBlock.DisplayMember = "ReferralSource";
					// The value member comes from the data class's field metadata rather than a
					// literal, so the two lookups stay in line with that property's name.
					withBlock.ValueMember = Data.ReferralSource.Fields.ReferralSourceGUID.PropertyName;
				}

				{
					RepositoryItemLookUpEdit withBlock = ReferralSourceGUIDLookUpEdit.Properties;
					withBlock.DataSource = value;
					withBlock.DisplayMember = "ReferralSource";
					withBlock.ValueMember = Data.ReferralSource.Fields.ReferralSourceGUID.PropertyName;
				}
			}
		}

		public DevExpress.Xpo.XPCollection<Postcode> PostcodeList
		{
			set
			{
				//Sets the datasource property for the postcode lookup
				{
					RepositoryItemLookUpEdit withBlock = PostcodeLookUpEdit.Properties;
					withBlock.DataSource = value;

                    // The display member follows the radio group. "Postcode" shows postcode
                    // numbers and any other value, including the "Suburb" set on load, shows
                    // suburb names. The GUID column stays hidden in the drop-down.
                    string str = Conversions.ToString(rgrpPostcodeStateLookup.EditValue);
                    if(str == "Postcode")
                    {
                        withBlock.DisplayMember = Data.Postcode.Fields.Postcode_.PropertyName;
                    }
                    else
                    {
                        withBlock.DisplayMember = Data.Postcode.Fields.Suburb.PropertyName;
                    }

                    withBlock.ValueMember = Data.Postcode.Fields.PostcodeGUID.PropertyName;
					withBlock.Columns["PostcodeGUID"].Visible = false;
					withBlock = null;
				}
			}
		}

		public MPPresenter.ApplicationEnums.SecureMessagingProvider SecureMessagingProvider
		{
			get
			{
				return _secureMessagingProvider;
			}
			set
			{
				_secureMessagingProvider = value;
			}
		}


		public bool HasChanges()
		{
			// Ending the edit first pushes an uncommitted value from a focused editor into the
			// object, so the presenter's tracking flag includes it.
			ReferrersBindingSource.EndEdit();
			return presenter.uOW.TrackingChanges;
		}

		public void ShowRelatedRecords()
		{
			System.Guid RecordID = System.Guid.Empty;
			string RecordName = string.Empty;

			GetRecord(ref RecordID, ref RecordName);
			_baseMaintenance.ShowRelatedRecords(vellaLix.MPPresenter.ApplicationEnums.MaintenanceTables.Referrer, RecordID, RecordName);
		}

		private void GetRecord(ref System.Guid RecordID, ref string RecordName)
		{
			// A null key cell, for example when there is no focused row, falls back to Guid.Empty
			// through the nullable cast.
			RecordID = (Guid?)gvReferrers.GetFocusedRowCellValue(gvReferrers.Columns[IDField]) ?? System.Guid.Empty;
			RecordName = gvReferrers.GetFocusedRowCellDisplayText(gvReferrers.Columns[FieldName]);
		}

		public DevExpress.XtraGrid.Views.Grid.GridView MaintenanceGrid
		{
			get
			{
				return gvReferrers;
			}
		}

		/// <summary>
		/// Besides toggling the filter row, each call also fixes the row colours and clears any
		/// active filter, so switching the row on or off drops the current filter.
		/// </summary>
		public void SetAutoFilterRow(bool ShowAutoFilterRow)
		{
			//Enables/disables the auto filter row
			gvReferrers.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
			gvReferrers.Appearance.Row.BackColor = Color.PowderBlue;
			gvReferrers.Appearance.Row.Options.UseBackColor = true;
			gvReferrers.OptionsView.EnableAppearanceEvenRow = true;
			gvReferrers.OptionsView.EnableAppearanceOddRow = true;
			gvReferrers.ActiveFilter.Clear();
		}

        /// <summary>
        /// Each integration that the application settings report as inactive has both its ID editor
        /// and its search control disabled.
        /// </summary>
        private void ReferrersMainView_Load(object sender, EventArgs e)
        {
            if (vellaLix.UI.My.MyApplication.MPS.ReferralNetActive == false)
            {
                ReferralNetUserIDLayoutControlItem.Control.Enabled = false;
                ReferralNetSearchLayoutControlItem.Control.Enabled = false;
            }
            if (vellaLix.UI.My.MyApplication.MPS.ArgusActive == false)
            {
                ArgusEmailAddressLayoutItem.Control.Enabled = false;
                ArgusSearchLayoutControlItem.Control.Enabled = false;
            }
            if (vellaLix.UI.My.MyApplication.MPS.VelviTiaActive == false)
            {
                VelviTiaLayoutControlItem.Control.Enabled = false;
                VelviTiaSearchLayoutControlItem.Control.Enabled = false;
            }
            if (vellaLix.UI.My.MyApplication.MPS.HealthLinkActive == false)
            {
                HealthLinkIDLayoutItem.Control.Enabled = false;
                HealthLinkSearchLayoutItem.Control.Enabled = false;
            }
        }

		private void ArgusSearchButton_Click(object sender, EventArgs e)
		{
			// The Argus and ReferralNet searches start with an empty query, and their results are
			// copied into the form only when the dialog returns OK.
			SecureIDSearchForm f = new SecureIDSearchForm(MPPresenter.ApplicationEnums.SecureMessagingProvider.Argus, "");
			f.StartPosition = FormStartPosition.CenterParent;

			if (f.ShowDialog() == DialogResult.OK)
			{
				ArgusEmailAddressTextEdit.Text = f.ArgusSelectedAddress;
			}
		}

		private void ReferralNetSearchButton_Click(object sender, EventArgs e)
		{
			SecureIDSearchForm f = new SecureIDSearchForm(MPPresenter.ApplicationEnums.SecureMessagingProvider.ReferralNet, "");
			f.StartPosition = FormStartPosition.CenterParent;

			if (f.ShowDialog() == DialogResult.OK)
			{
				ReferralNetUserIDTextEdit.Text = f.ReferralNetSelectedAddress;
			}
		}

		private void VelviTiaSearchButton_Click(object sender, EventArgs e)
		{
			// VelviTia search starts from the ID already entered, and a chosen result also
			// fills in the referrer's first and last name.
			SecureIDSearchForm f = new SecureIDSearchForm(MPPresenter.ApplicationEnums.SecureMessagingProvider.VelviTia, VelviTiaUserIDTextEdit.Text);
			f.StartPosition = FormStartPosition.CenterParent;

			if (f.ShowDialog() == DialogResult.OK)
			{
				VelviTiaUserIDTextEdit.Text = f.VelviTiaID;
				ReferrerFirstNameTextEdit.Text = f.ReferrerFirstName;
				ReferrerLastNameTextEdit.Text = f.ReferrerLastName;
			}
		}


		private void ReferrerSecureMessagingProviderComboBox_EditValueChanged(System.Object sender, System.EventArgs e)
		{
			// A DBNull or empty value is replaced with None so that the integer conversion below
			// always has a value. For example, choosing Argus enables only the Argus address field
			// and search button, and disables the ReferralNet, VelviTia and HealthLink editors and
			// buttons.
			if (Information.IsDBNull(ReferrerSecureMessagingProviderLookupEdit.EditValue) || ReferrerSecureMessagingProviderLookupEdit.EditValue.Equals(string.Empty))
			{
				ReferrerSecureMessagingProviderLookupEdit.EditValue = MPPresenter.ApplicationEnums.SecureMessagingProvider.None;
			}

			SecureMessagingProvider = (MPPresenter.ApplicationEnums.SecureMessagingProvider)Conversions.ToInteger(ReferrerSecureMessagingProviderLookupEdit.EditValue);
			ArgusEmailAddressTextEdit.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.Argus;
			ReferralNetUserIDTextEdit.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.ReferralNet;
			VelviTiaUserIDTextEdit.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.VelviTia;
			HealthLinkIDTextEdit.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.HealthLink;
			ArgusSearchButton.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.Argus;
			ReferralNetSearchButton.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.ReferralNet;
			VelviTiaSearchButton.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.VelviTia;
			HealthLinkSearchButton.Enabled = SecureMessagingProvider == MPPresenter.ApplicationEnums.SecureMessagingProvider.HealthLink;
        }

		/// <summary>
		/// Expects a table with at least three columns: column 0 supplies the stored value and
		/// column 2 the displayed text.
		/// </summary>
		public DataTable SecureMessagingProviderList
		{
			set
			{
				
				//set the datasource property of the enum conversion lookup
				var withBlock = ReferrerSecureMessagingProviderLookupEdit.Properties;
				withBlock.DataSource = value;
				withBlock.ValueMember = value.Columns[0].ColumnName;
				withBlock.DisplayMember = value.Columns[2].ColumnName;
			}
		}

        #region Report Flyout
        public void ShowFlyoutWarning()
        {
            _fp.FlyoutPanel1.ShowPopup();
        }

        /// <summary>
        /// The panel is hidden immediately so that it appears only when ShowFlyoutWarning is
        /// called.
        /// </summary>
        public void InitialiseFlyout()
        {
            _fp = new ReportFlyoutWarning();
            _fp.FlyoutPanel1.OwnerControl = this;
            this.Controls.Add(_fp);

            _fp.FlyoutPanel1.HidePopup(true);
        }
        #endregion

        private void btnAddReferrer_Click(System.Object sender, System.EventArgs e)
		{
			AddNew();
		}

		/// <summary>
		/// Runs after ReferrersMainView_Load. Setting the radio group to "Suburb" here lets its
		/// EditValueChanged handler pick the suburb display member for the postcode lookup.
		/// </summary>
		private void ReferrersView_Load(object sender, EventArgs e)
		{
			MaintenanceGrid.OptionsView.ShowGroupPanel = false;

			if (_readOnly)
			{
				_fp.SetMessage("This screen is Read Only");
				ShowFlyoutWarning();
			}
			rgrpPostcodeStateLookup.EditValue = "Suburb";
		}

		private void btnDelete_Click(System.Object sender, System.EventArgs e)
		{
			DeleteRecord();
		}

		/// <summary>
		/// Any value other than "Postcode" shows suburbs. The refresh redraws the editor so that
		/// the current value's text matches the new display member.
		/// </summary>
		private void rgrpPostcodeStateLookup_EditValueChanged(object sender, EventArgs e)
		{
            string str = Conversions.ToString(rgrpPostcodeStateLookup.EditValue);

            if (str == "Postcode")
            {
                PostcodeLookUpEdit.Properties.DisplayMember = Data.Postcode.Fields.Postcode_.PropertyName;
            }
            else
            {
                PostcodeLookUpEdit.Properties.DisplayMember = Data.Postcode.Fields.Suburb.PropertyName;
            }

            PostcodeLookUpEdit.Refresh();
        }

        /// <summary>
        /// The hit test uses the mouse position converted to grid coordinates. A click on a data
        /// row moves the binding source to that row's list index, which can differ from the row
        /// handle when the grid is sorted or filtered. This keeps the detail form on the clicked
        /// referrer.
        /// </summary>
        private void gvReferrers_MouseDown(object sender, MouseEventArgs e)
        {
            var gridView = this.gvReferrers;
            var p = gridView.GridControl.PointToClient(Control.MousePosition);

            var info = gridView.CalcHitInfo(p);
            if (info.InDataRow)
            {
                ReferrersBindingSource.CurrencyManager.Position =
                    gvReferrers.GetDataSourceRowIndex(info.RowHandle);
            }
        }
    }
}
