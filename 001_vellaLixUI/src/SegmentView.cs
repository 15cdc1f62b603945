/*
 * Shows Segment records in a DevExpress grid and forwards edits to a SegmentPresenter that is
 * built with this view. Assigning a collection to SegmentList makes it the grid's data source. The
 * Delete key and the navigator's Remove button both lead to DeleteRecord. DeleteRecord asks the
 * user to confirm, then checks referential integrity. It then either has the presenter delete the
 * current row or asks the base maintenance object to list the related records that block the
 * delete. Saving and change tracking go through the presenter.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using vellaLix.Data;
using vellaLix.MPPresenter;
using DevExpress.Xpo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    public partial class SegmentView : UserControl, ISegment, IMaintenanceControlGrid
    {

        // CUSTOM CODE

        public SegmentView(IBaseMaintenance BaseMaintenance)
        {
            // Must run first: it assigns MaintenanceGridControl and GridView1 through their
            // property setters, which hook the navigator ButtonClick and KeyDown handlers, and the
            // lines below use both controls.
            InitializeComponent();
            vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);
            presenter = new SegmentPresenter(this);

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
            MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove";
        }
        
        //set to use base grid/form
        private IBaseMaintenance _baseMaintenance;
        
        //data presenter
        private SegmentPresenter presenter;

        private BaseMaintenance _parent;

        private XPCollection<Segment> _editedList;
        public XPCollection<Segment> SegmentList
        {
            get { return _editedList; }
            set
            {
                _editedList = value;
                // DataMember is cleared so the grid binds to the collection itself rather than to
                // a named member of it.
                MaintenanceGridControl.DataMember = "";
                MaintenanceGridControl.DataSource = _editedList;

                // Column widths are refit each time a new collection is bound.
                GridView1.BestFitColumns();
            }
        }

        public void AddNew()
        { }

        public void ApplyChanges()
        {
            // IsValid returns true unconditionally, so every call reaches presenter.Update.
            if (IsValid())
            {
                presenter.Update();
            }
        }

        /// <summary>
        /// These must match the FieldName values set on the designer columns, because
        /// GridView1.Columns is indexed by field name.
        /// </summary>
        private const string IDField = "SegmentGUID";
        private const string FieldName = "SegmentName";
        public bool IsValid()
        {
            return true;
        }

        public void Cancel()
        {
        }

        public void ExcelExport(string fileLocation)
        {
            // The sheet title carries the current date in yyyyMMdd form; the grid view, not the
            // bound collection, is what gets exported.
            MainForm.ExportReportToExcel(this.GridView1, string.Format("Data Maintenance - GST Codes ({0})", Strings.Format(DateTime.Now, "yyyyMMdd")), null);
        }

        public void PrintGrid()
        {
            if (MaintenanceGridControl.IsPrintingAvailable)
                MaintenanceGridControl.ShowPrintPreview();
            else
                XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }

        private void GridView1_KeyDown(object sender, KeyEventArgs e)
        {
            // Setting Handled stops the grid from processing Delete itself after DeleteRecord has
            // run.
            if (e.KeyCode == System.Windows.Forms.Keys.Delete)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }

        public bool CanDeleteRecord(Guid RecordID)
        {
            return new MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.Segment, RecordID);
        }

        public void DeleteRecord()
        {
            if (XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) == DialogResult.OK)
            {
                object idValue = GridView1.GetFocusedRowCellValue(this.GridView1.Columns[IDField]);
                // With no focused row the cell value is null and becomes Guid.Empty, which is
                // still passed to the integrity check.
                Guid RecordID = idValue == null ? default(Guid) : (Guid)idValue;
                string RecordName = Conversions.ToString(this.GridView1.GetFocusedRowCellValue(this.GridView1.Columns[FieldName]));

                if (CanDeleteRecord(RecordID))
                {
                    GridControl gridControl = GridView1.GridControl;
                    // The row to delete comes from the binding manager's current position for the
                    // focused view's data source, not from the grid's focused row handle.
                    BindingManagerBase bm = gridControl.BindingContext[gridControl.FocusedView.DataSource];
                    Segment row = (Segment)bm.Current;

                    if (!Information.IsNothing(row))
                    {
                        presenter.Delete(row);
                    }
                }
                else
                {
                    // When references exist, nothing is deleted; the base maintenance object is
                    // asked to show the records that still point at this segment.
                    _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Segment, RecordID, RecordName, false);
                }
            }
        }

        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, NavigatorButtonClickEventArgs e)
        {

            // Marking the event handled keeps the navigator from removing the row itself, so
            // removal only happens through the confirm and integrity path.
            if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Remove)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }

        public bool HasChanges()
        {
            return presenter.HasChanges();
        }

        public void ShowRelatedRecords()
        {
            Guid RecordID = Guid.Empty;
            string RecordName = string.Empty;
            // The name here is the cell's display text, whereas DeleteRecord converts the raw cell
            // value.
            GetRecord(ref RecordID, ref RecordName);

            _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.Segment, RecordID, RecordName, false);
        }
        private void GetRecord(ref Guid RecordID, ref string RecordName)
        {
            object idValue = GridView1.GetFocusedRowCellValue(this.GridView1.Columns[IDField]);
            RecordID = idValue == null ? default(Guid) : (Guid)idValue;
            RecordName = this.GridView1.GetFocusedRowCellDisplayText(this.GridView1.Columns[FieldName]);
        }

        public GridView MaintenanceGrid
        {
            get
            {
                return GridView1;
            }
        }

        /// <summary>
        /// Each call also resets row appearance to PowderBlue with even and odd row styling and
        /// clears any active filter, not just toggling the filter row.
        /// </summary>
        public void SetAutoFilterRow(bool ShowAutoFilterRow)
        {
            GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;

            GridView1.Appearance.Row.BackColor = Color.PowderBlue;
            GridView1.Appearance.Row.Options.UseBackColor = true;
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            GridView1.ActiveFilter.Clear();
        }
    }
}
