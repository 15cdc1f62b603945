using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.Xpo;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace vellaLix.UI
{
	public partial class AuthGroupView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IMedicareAuthGroup, IMaintenanceControlGrid
	{

		private MPPresenter.IBaseMaintenance _baseMaintenance;

		MPPresenter.MedicareAuthGroupPresenter presenter;

		/// <summary>
		/// The designer uses these as column FieldNames, so they must match the MedicareAuthGroup
		/// property names exactly or the columns bind to nothing.
		/// </summary>
		const string IDField = "AuthGroupId";
		const string FieldName = "AuthGroupName";

		public AuthGroupView(MPPresenter.IBaseMaintenance BaseMaintenance)
		{
			InitializeComponent();


			// Must come after InitializeComponent, because MaintenanceGrid returns GridView1,
			// which is only created there.
			vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);
			presenter = new MPPresenter.MedicareAuthGroupPresenter(this);
			_baseMaintenance = BaseMaintenance;
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page";
			MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Visible = false;

		}

        #region MedicareAuthGroup

        /// <summary>
        /// Binds the list of MedicareAuthGroup objects to the DataSource of the MedicareAuthGroup BindingSource.
        /// </summary>
        public XPCollection<Data.MedicareAuthGroup> MedicareAuthGroupList
        {
            get { return presenter.MedicareAuthGroupList; }
            set
            {
                BindingSource source = MedicareAuthGroupBindingSource;
                // Binding is suspended while the source and member change together, so the grid
                // does not rebind against a half-set source.
                source.SuspendBinding();
                source.DataSource = value;
                source.DataMember = "";
                source.ResumeBinding();

                // Column widths are fitted after the new rows are bound, so they reflect the
                // loaded data.
                GridView1.BestFitColumns();
            }
        }
        #endregion

        /// <summary>
        /// Instructs the presenter to start a new MedicareAuthGroup record by calling AddNew
        /// on MedicareAuthGroupBindingSource
        /// </summary>
        public void AddNew()
        {
            MedicareAuthGroupBindingSource.AddNew();
        }

        /// <summary>
        /// Applies the changes in the view to the model by calling EndEdit on MedicareAuthGroupBindingSource
        /// </summary>
        public void ApplyChanges()
        {
            // Validate first
            if (IsValid())
            {
                // Instruct the presenter to update
                string ErrorStr = presenter.Update();

                // The presenter returns the literal "OK" on success; any other string is treated
                // as the error text and shown as is.
                if (ErrorStr != "OK")
                {
                    XtraMessageBox.Show(ErrorStr, "Error applying Updates", MessageBoxButtons.OK,
                        MessageBoxIcon.Exclamation);
                }
            }
        }


        /// <summary>
        /// Checks if the view meets the valid criteria
        /// </summary>
        public bool IsValid()
        {
            return true;
        }

        /// <summary>
        /// Cancels the changes made in the view by calling CancelEdit on MedicareAuthGroupBindingSource
        /// </summary>
        public void Cancel()
        {
            MedicareAuthGroupBindingSource.CancelEdit();
        }

        /// <summary>
        /// Sets up the view to be exported to an Excel spreadsheet
        /// </summary>
        public void ExcelExport(string fileLocation)
        {
            // The yyyyMMdd stamp gives an eight-digit date in the title, so exports from the same
            // day share a name.
            MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Auth Groups ({0})", Strings.Format(DateTime.Now, "yyyyMMdd")), null);
        }

        /// <summary>
        /// Sets up the view to be printed
        /// </summary>
        public void PrintGrid()
        {
            if (MaintenanceGridControl.IsPrintingAvailable)
                MaintenanceGridControl.ShowPrintPreview();
            else
                XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        private void GridView1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            if (e.KeyCode == System.Windows.Forms.Keys.Delete)
            {
                XtraMessageBox.Show("Auth Groups cannot be deleted - Please uncheck the \"Active\" checkbox if the Auth Group is no longer required", "Delete not permitted", MessageBoxButtons.OK);
                // Marking the key handled stops the grid's own Delete handling, so the row is
                // never removed from the bound collection.
                e.Handled = true;
            }
        }

        /// <summary>
        /// Deletes the MedicareAuthGroup record referenced by the current position in the MedicareAuthGroup Biningsource
        /// </summary>
        public void DeleteRecord()
        {
            // AuthGroupS are not deleted
        }

        /// <summary>
        /// The Remove button is hidden in the constructor, but this still catches it if it is shown
        /// again, so deletion stays blocked from the navigator.
        /// </summary>
        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, NavigatorButtonClickEventArgs e)
        {
            if (e.Button.ButtonType == NavigatorButtonType.Remove)
            {
                XtraMessageBox.Show("Auth Groups cannot be deleted - Please uncheck the \"Active\" checkbox if the Auth Group is no longer required", "Delete not permitted", MessageBoxButtons.OK);
                e.Handled = true;
            }
        }

        /// <summary>
        /// Returns True if the Unit of Work for this view contains any changed objects
        /// </summary>
        /// <returns></returns>
        public bool HasChanges()
        {
            // Commits any row still being edited in the grid, so an edit the user has not moved
            // off yet is counted in TrackingChanges.
            MedicareAuthGroupBindingSource.EndEdit();

            return presenter.uOW.TrackingChanges;
        }

        public void ShowRelatedRecords()
        {
            int RecordID = default(int);
            string RecordName = string.Empty;
            GetRecord(ref RecordID, ref RecordName);
            // The name shown is the grid's display text, not the raw cell value.
            _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.AuthGroups, RecordID, RecordName, false);
        }

        private void GetRecord(ref int RecordID, ref string RecordName)
        {
            // Both columns are looked up by the same constants the designer binds, so a rename
            // must change the constant, not the column. An unparsable ID cell makes the conversion
            // throw.
            RecordID = Conversions.ToInteger(this.GridView1.GetFocusedRowCellValue(GridView1.Columns[IDField]));
            RecordName = this.GridView1.GetFocusedRowCellDisplayText(GridView1.Columns[FieldName]);
        }

        public GridView MaintenanceGrid
        {
            get { return GridView1; }
        }

        public void SetAutoFilterRow(bool ShowAutoFilterRow)
        {
            GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
            GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue;
            GridView1.Appearance.Row.Options.UseBackColor = true;
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            // Any active filter is dropped whenever the filter row is toggled, so rows hidden by
            // an old filter reappear.
            GridView1.ActiveFilter.Clear();
        }

    }
}
