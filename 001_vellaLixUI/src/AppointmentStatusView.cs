/*
 * Grid-based maintenance view for appointment statuses: the designer part binds the grid to a
 * BindingSource and wires the key, editor, validation and navigator handlers, and this part
 * supplies loading, validation, saving, deletion, export and printing. The constructor creates the
 * presenter with this view; the view reads its list through it, saves through presenter.Update and
 * deletes through presenter.uOW. Rows with Id 0 to 7 are treated as system rows: they cannot be
 * deleted, and only their Inactive and Colour cells can be edited. Deletion first asks the
 * referential integrity check, and when it refuses, the host maintenance object shows the related
 * records instead.
 */
using DevExpress.Utils;
using DevExpress.Xpo;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
    public partial class AppointmentStatusView
    {
        private IBaseMaintenance _baseMaintenance;
        public AppointmentStatusView(IBaseMaintenance BaseMaintenance)
        {
            InitializeComponent();
            // MaintenanceGrid returns GridView1, so this call must follow InitializeComponent,
            // which creates the view and attaches its handlers.
            vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(this.MaintenanceGrid);
            presenter = new AppointmentStatusPresenter(this);
            _baseMaintenance = BaseMaintenance;
            // These hints replace the navigator buttons' default tooltip text.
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
            MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove";
        }

        public XPCollection<Data.AppointmentStatus> AppointmentStatusList
        {
            // The getter returns the presenter's collection, not the binding source's current
            // DataSource, so the two differ until the setter has been given that collection.
            get
            {
                return presenter.AppointmentStatusList;
            }

            set
            {
                {
                    var withBlock = AppointmentStatusBindingSource;
                    // Binding is suspended while the source is swapped so the grid does not react
                    // to each step; an empty DataMember binds the collection itself, and the
                    // column fit runs last so widths match the loaded rows.
                    withBlock.SuspendBinding();
                    withBlock.DataSource = value;
                    withBlock.DataMember = "";
                    withBlock.ResumeBinding();
                    GridView1.BestFitColumns();
                }
            }
        }

        public void AddNew()
        {
            AppointmentStatusBindingSource.AddNew();
        }

        public void ApplyChanges()
        {
            // Nothing is saved when any row fails; IsValid has already shown its message by then.
            if (IsValid())
            {
                presenter.Update();
            }
        }

        /// <summary>
        /// Stops at the first row whose DisplayName is null, empty or whitespace and shows a single
        /// message; an empty list returns true. Every list item must be a Data.AppointmentStatus or
        /// the foreach cast throws.
        /// </summary>
        public bool IsValid()
        {
            bool returnFlag = true;
            foreach (Data.AppointmentStatus obj in AppointmentStatusBindingSource.List)
            {
                if (string.IsNullOrWhiteSpace(obj.DisplayName))
                {
                    XtraMessageBox.Show("Status Display Name must be filled in.  Please check all Appointment Statuses.", "Status Display Name missing", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    returnFlag = false;
                    break;
                }
            }

            return returnFlag;
        }

        public void Cancel()
        {
            // Only the binding source's current pending edit is discarded.
            AppointmentStatusBindingSource.CancelEdit();
        }

        public void ExcelExport(string fileLocation)
        {
            // The export title carries today's date as eight digits: year, month, day.
            MainForm.ExportReportToExcel(GridView1, $"Data Maintenance - Appointment Status ({Microsoft.VisualBasic.Strings.Format(DateTime.Now, "yyyyMMdd")})", null);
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

        private void GridView1_KeyDown(object sender, KeyEventArgs e)
        {
            // The Delete key is routed to the same checked deletion as the navigator's Remove
            // button, and marking it handled stops the grid from acting on the key itself.
            if (e.KeyCode == Keys.Delete)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }

        public bool CanDeleteRecord(int RecordID)
        {
            MPPresenter.MaintenanceReferentialIntegrity integrity = new MPPresenter.MaintenanceReferentialIntegrity();
            return integrity.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.AppointmentStatus, RecordID);
        }

        public void DeleteRecord()
        {
            int RecordID = Conversions.ToInteger(GridView1.GetFocusedRowCellValue(colID));

            // Must not delete system records - users can mark them as inactive
            if (RecordID >= 0 & RecordID <= 7)
            {
                // For example, Id 7 stops here with this warning, while Id 8 goes on to the
                // confirmation prompt.
                XtraMessageBox.Show("Sorry, you may not delete a System Status value - you can make it Inactive to prevent it showing.", "System Status", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            var result = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
            if (result != DialogResult.OK)
            {
                return;
            }

            // this is the table's primary key
            int Id = Conversions.ToInteger(GridView1.GetFocusedRowCellValue(GridView1.Columns["Id"]));

            // Stays empty when the focused row has no DisplayName, so the related-records dialog
            // then receives an empty name.
            string RecordName = "";
            if (GridView1.GetFocusedRowCellValue(GridView1.Columns["DisplayName"]) is object)
            {
                RecordName = GridView1.GetFocusedRowCellValue(GridView1.Columns["DisplayName"]).ToString();
            }

            if (CanDeleteRecord(Id))
            {
                {
                    // Looks up the object by primary key in the presenter's unit of work; when
                    // there is no match, nothing is deleted.
                    var withBlock = presenter.uOW.FindObject<Data.AppointmentStatus>(DevExpress.Data.Filtering.CriteriaOperator.Parse("Id = ?", Id));
                    if (withBlock is object)
                    {
                        presenter.uOW.Delete(withBlock);
                    }
                }
            }
            else
            {
                // When other records still refer to this status, the host shows them instead of
                // deleting.
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.AppointmentStatus, Id, RecordName, false);
            }
        }

        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
        {
            // Only the Remove button is intercepted; handling it stops the navigator's own row
            // removal, so every delete passes the system-row and integrity checks.
            if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Remove)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }

        public bool HasChanges()
        {
            // Committing the pending grid edit first makes an edit still in progress count toward
            // TrackingChanges.
            AppointmentStatusBindingSource.EndEdit();
            return presenter.uOW.TrackingChanges;
        }

        public void ShowRelatedRecords()
        {
            int RecordID = 0;
            string RecordName = string.Empty;
            GetRecord(ref RecordID, ref RecordName);
            _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.AppointmentStatus, RecordID, RecordName, false);
        }

        private void GetRecord(ref int RecordID, ref string RecordName)
        {
            // Reads the focused row's Id and the DisplayName as displayed, filling the caller's
            // variables by reference.
            RecordID = Conversions.ToInteger(GridView1.GetFocusedRowCellValue(GridView1.Columns["Id"]));
            RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns["DisplayName"]);
        }

        public GridView MaintenanceGrid
        {
            get
            {
                return GridView1;
            }
        }

        public void SetAutoFilterRow(bool ShowAutoFilterRow)
        {
            // Whatever the flag is, this also applies the powder-blue row background and clears
            // any active filter.
            GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
            GridView1.Appearance.Row.BackColor = Color.PowderBlue;
            GridView1.Appearance.Row.Options.UseBackColor = true;
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            GridView1.ActiveFilter.Clear();
        }

        private const string IDField = "Id";
        private const string FieldName = "DisplayName";
        private AppointmentStatusPresenter presenter;

        private void GridView1_ShowingEditor(object sender, System.ComponentModel.CancelEventArgs e)
        {
            int RecordID = Conversions.ToInteger(GridView1.GetFocusedRowCellValue(colID));

            // if not new row and below comparisonID then
            if (!GridView1.IsNewItemRow(GridView1.FocusedRowHandle) && RecordID <= 7 && RecordID >= 0)
            {
                if (!(GridView1.FocusedColumn.Equals(colInactive) | GridView1.FocusedColumn.Equals(colColor)))
                {
                    e.Cancel = true;
                }
            }
        }

        private void GridView1_ValidateRow(object sender, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e)
        {
            // Only the new-item row is checked here. A null or empty name is rejected, but
            // whitespace passes and is caught later by IsValid when saving.
            if (GridView1.IsNewItemRow(GridView1.FocusedRowHandle))
            {
                if (GridView1.GetFocusedRowCellValue(colDisplayName) is null || GridView1.GetFocusedRowCellValue(colDisplayName).Equals(string.Empty))
                {
                    e.ErrorText = "Status cannot be left blank.\r\n";
                    e.Valid = false;
                }
            }
        }
    }
}
