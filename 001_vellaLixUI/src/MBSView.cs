/*
 * Shows MBS records in a grid and lets the user import the latest MBS file and push it into
 * products and services. The constructor builds the designer layout and creates an MBSPresenter
 * with this view. It then creates an ImportBase for "MBS", whose history text fills the label
 * under the grid. An import runs the importer, replaces the presenter and refreshes that label.
 * Several of the maintenance interface members here are empty or return fixed values.
 */
using DevExpress.XtraGrid.Views.Grid;
using vellaLix.Data;
using System;
using System.Drawing;
using System.Windows.Forms;
using vellaLix.MPPresenter;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraEditors;
using DevExpress.Utils;
using DevExpress.XtraGrid;
using DevExpress.Data.Filtering;
using DevExpress.Xpo;
using Microsoft.VisualBasic;

namespace vellaLix.UI
{
    public partial class MBSView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IMBS, IMaintenanceControlGrid
    {
        #region Constructors


        public MBSView(vellaLix.MPPresenter.IBaseMaintenance BaseMaintenance)
        {
            InitializeComponent();
            // MaintenanceGrid returns GridView1, so this call must come after InitializeComponent
            // has created the view.
            vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);

            presenter = new vellaLix.MPPresenter.MBSPresenter(this);

            _baseMaintenance = BaseMaintenance;

            MaintenanceGridControl.EmbeddedNavigator.Visible = false;

            // This must be assigned before UpdateHistoryLabel, which reads the history from it.
            MBS = new ImportBase("MBS");
            UpdateHistoryLabel();
            
            // Both buttons depend on the same permission check, so a user without it can neither
            // import nor update products.
            btnGetMBS.Enabled = PermissionsManager.HasPermission(3021);
            btnUpdateProducts.Enabled = PermissionsManager.HasPermission(3021);
        }

        #endregion;

		#region BaseForm Member

		vellaLix.MPPresenter.IBaseMaintenance _baseMaintenance;
        MBSPresenter presenter;
        ImportBase MBS;

		#endregion;

        #region Properties

		/// <summary>
		/// The getter reads the presenter's list rather than the grid's current data source. The
		/// setter rebinds the grid and resets DataMember to an empty string.
		/// </summary>
		public XPCollection<vellaLix.Data.MBS> MBSList
		{
			get
			{
				return presenter.MBSList;
			}
			set
			{
                MaintenanceGridControl.DataSource = value;
                MaintenanceGridControl.DataMember = "";
			}
		}

		#endregion;

		#region Obligatory method

		public void AddNew()
		{
		}

		public void ApplyChanges()
		{
		}

        public bool IsValid()
        {
            return true;
        }

		public void Cancel()
		{
		}

		public void ExcelExport(string fileLocation)
		{
            // The export title ends with the current date in yyyyMMdd form, wrapped in
            // parentheses.
            MainForm.ExportReportToExcel(GridView1, string.Format("Data Maintenance - Benefit Types ({0})", Strings.Format(System.DateTime.Now, "yyyyMMdd")), null);
		}

		public void PrintGrid()
		{
            if (MaintenanceGridControl.IsPrintingAvailable)
            {
                MaintenanceGridControl.ShowPrintPreview();
            }
            else
            {
                XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            
		}

        private void GridView1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            // Marking the key as handled keeps the grid from acting on Delete itself.
            if (e.KeyCode == System.Windows.Forms.Keys.Delete)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }

        public void DeleteRecord()
        {
        }

        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(System.Object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
        {

        }

		public Boolean HasChanges()
		{
            return false;
		}
		#endregion

        public void ShowRelatedRecords()
        {
        }

        #region Maintenance Operational Item Interface

        public DevExpress.XtraGrid.Views.Grid.GridView MaintenanceGrid
        {
            get
            {
                return this.GridView1;
            }
        }
        /// <summary>
        /// Turning the filter row on or off also resets the row colours and clears any active
        /// filter. This keeps the filter row in step with the column settings.
        /// </summary>
        public void SetAutoFilterRow(Boolean ShowAutoFilterRow)
        {
            this.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
            GridView1.Appearance.Row.BackColor = Color.PowderBlue;
            GridView1.Appearance.Row.Options.UseBackColor = true;

            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;

            //Clear the filters' collection as well, so the UI filter row matches the individual column settings
            this.GridView1.ActiveFilter.Clear();
        }

        #endregion

        private void btnImportMBS_Click(object sender, EventArgs e)
        {
            // The import runs first, so the presenter built next is created after the new data is
            // in place. The label is then refreshed from the updated history.
            MBS.Process();
            presenter = new MBSPresenter(this);
            UpdateHistoryLabel();            
        }

        private void UpdateHistoryLabel()
        {
            LabelControl1.Text = MBS.GetHistoryInfo();
        }

        private void btnUpdateProducts_Click(object sender, EventArgs e)
        {
            // This acts on the importer's data directly, without touching the presenter or the
            // grid.
            MBS.UpdateProductsServices();
        }

 
    }
}
