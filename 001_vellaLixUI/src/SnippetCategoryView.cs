/*
 * A DevExpress grid control lets a user maintain snippet categories, each row holding a
 * description and a colour stored as an integer. The constructor creates a
 * SnippetCategoryPresenter with this view, and the list it supplies arrives through the
 * ISnippetCategory.SnippetCategoryList setter, which rebinds the BindingSource behind the grid.
 * Saving commits the pending row edit before asking the presenter to update, and HasChanges reads
 * the presenter's unit of work. The Delete key and the navigator's Remove button both lead to
 * DeleteRecord. DeleteRecord asks for confirmation, then either deletes the object or hands the
 * record to the host IBaseMaintenance to show what still refers to it.
 */
namespace vellaLix.UI {
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using DevExpress.Xpo;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Controls;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Base;
    using DevExpress.XtraGrid.Views.Grid;
    using vellaLix.MPPresenter;
    using System.Collections.Generic;
    using vellaLix.Data;


    [DesignerGenerated()]
    public class SnippetCategoryView : XtraUserControl, ISnippetCategory, IMaintenanceControlGrid {
        /// <summary>
        /// Host maintenance screen, used to show related records for the focused row or for a
        /// blocked delete.
        /// </summary>
        private IBaseMaintenance _baseMaintenance;
        SnippetCategoryPresenter presenter;
        private XPCollection<SnippetCategory> _SnippetCategoryList;
        private GridView _GridView1;
        private GridControl _MaintenanceGridControl;
        IContainer components;
        /// <summary>
        /// These constants are also the columns' FieldName values, so they must match
        /// SnippetCategory property names. GetFocusedRowCellValue looks up the key and name by
        /// them.
        /// </summary>
        const string IDField = "SnippetCategoryGUID";
        const string FieldName = "SnippetCategoryDescription";
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            // components is only non-null once InitializeComponent has run.
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        [DebuggerStepThrough()]
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            this.SnippetCategoryBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.SnippetCategoryDescriptionTextEdit = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.ddCategoryColorEdit = new DevExpress.XtraEditors.Repository.RepositoryItemColorEdit();
            this.GridView1 = new GridView();
            this.colSnippetCategoryGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colSnippetCategoryDescription = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colSnippetCategoryColour = new DevExpress.XtraGrid.Columns.GridColumn();
            this.MaintenanceGridControl = new DevExpress.XtraGrid.GridControl();
            ((System.ComponentModel.ISupportInitialize)(this.SnippetCategoryBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.SnippetCategoryDescriptionTextEdit)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddCategoryColorEdit)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.MaintenanceGridControl)).BeginInit();
            this.SuspendLayout();
            //
            //SnippetCategoryDescriptionTextEdit
            //
            this.SnippetCategoryDescriptionTextEdit.AutoHeight = false;
            this.SnippetCategoryDescriptionTextEdit.MaxLength = 100;
            this.SnippetCategoryDescriptionTextEdit.Name = "SnippetCategoryDescriptionTextEdit";
            // 
            // ddCategoryColorEdit
            // 
            this.ddCategoryColorEdit.AutoHeight = false;
            this.ddCategoryColorEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ddCategoryColorEdit.ColorAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.ddCategoryColorEdit.ColorText = DevExpress.XtraEditors.Controls.ColorText.None;
            this.ddCategoryColorEdit.Name = "ddCategoryColorEdit";
            this.ddCategoryColorEdit.StoreColorAsInteger = true;
            //
            //GridView1
            //
            this.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = true;
            this.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.GridView1.ColumnPanelRowHeight = 50;
            this.GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colSnippetCategoryGUID,
            this.colSnippetCategoryDescription,
            this.colSnippetCategoryColour});
            this.GridView1.GridControl = this.MaintenanceGridControl;
            this.GridView1.Name = "GridView1";
            this.GridView1.OptionsDetail.EnableMasterViewMode = false;
            this.GridView1.OptionsView.EnableAppearanceEvenRow = true;
            this.GridView1.OptionsView.EnableAppearanceOddRow = true;
            this.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top;
            this.GridView1.OptionsView.ShowDetailButtons = false;
            this.GridView1.OptionsView.ShowGroupPanel = false;
            //
            //colSnippetCategoryGUID
            //
            this.colSnippetCategoryGUID.Caption = IDField;
            this.colSnippetCategoryGUID.FieldName = IDField;
            this.colSnippetCategoryGUID.Name = "colSnippetCategoryGUID";
            //
            //colSnippetCategoryDescription
            //
            this.colSnippetCategoryDescription.Caption = "Description";
            this.colSnippetCategoryDescription.ColumnEdit = this.SnippetCategoryDescriptionTextEdit;
            this.colSnippetCategoryDescription.FieldName = FieldName;
            this.colSnippetCategoryDescription.Name = "colSnippetCategoryDescription";
            this.colSnippetCategoryDescription.Visible = true;
            this.colSnippetCategoryDescription.VisibleIndex = 0;
            this.colSnippetCategoryDescription.Width = 300;
            //
            //colSnippetCategoryColour
            //
            this.colSnippetCategoryColour.Caption = "Category Colour";
            this.colSnippetCategoryColour.ColumnEdit = this.ddCategoryColorEdit;
            this.colSnippetCategoryColour.FieldName = "SnippetCategoryColour";
            this.colSnippetCategoryColour.Name = "colSnippetCategoryColour";
            this.colSnippetCategoryColour.Visible = true;
            this.colSnippetCategoryColour.VisibleIndex = 1;
            this.colSnippetCategoryColour.Width = 63;
            //
            //MaintenanceGridControl
            //
            this.MaintenanceGridControl.DataSource = this.SnippetCategoryBindingSource;
            this.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.MaintenanceGridControl.Location = new System.Drawing.Point(0, 0);
            this.MaintenanceGridControl.MainView = this.GridView1;
            this.MaintenanceGridControl.Name = "MaintenanceGridControl";
            this.MaintenanceGridControl.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.SnippetCategoryDescriptionTextEdit,
            this.ddCategoryColorEdit});
            this.MaintenanceGridControl.Size = new System.Drawing.Size(585, 341);
            this.MaintenanceGridControl.TabIndex = 1;
            this.MaintenanceGridControl.UseEmbeddedNavigator = true;
            this.MaintenanceGridControl.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.GridView1});
            //
            //SnippetCategoryView
            //
            this.Controls.Add(this.MaintenanceGridControl);
            this.Name = "SnippetCategoryView";
            this.Size = new System.Drawing.Size(585, 341);
            ((System.ComponentModel.ISupportInitialize)(this.SnippetCategoryBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.SnippetCategoryDescriptionTextEdit)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddCategoryColorEdit)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.MaintenanceGridControl)).EndInit();
            this.ResumeLayout(false);
        }
        internal virtual BindingSource SnippetCategoryBindingSource { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        internal virtual RepositoryItemTextEdit SnippetCategoryDescriptionTextEdit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        internal virtual RepositoryItemColorEdit ddCategoryColorEdit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        /// <summary>
        /// The setter moves the KeyDown handler from the old view to the new one, so Delete
        /// handling always follows the current GridView and is never attached twice.
        /// </summary>
        internal virtual GridView GridView1 {
            get { return _GridView1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                KeyEventHandler value1 = this.GridView1_KeyDown;
                GridView grid1 = _GridView1;
                if (grid1 != null) {
                    grid1.KeyDown -= value1;
                }
                _GridView1 = value;
                grid1 = _GridView1;
                if (grid1 != null) {
                    grid1.KeyDown += value1;
                }
            }
        }
        internal virtual GridColumn colSnippetCategoryGUID { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        internal virtual GridColumn colSnippetCategoryDescription { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        internal virtual GridColumn colSnippetCategoryColour { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
        /// <summary>
        /// Same pattern as GridView1: the navigator ButtonClick handler is detached from the old
        /// control before it is attached to the new one.
        /// </summary>
        internal virtual GridControl MaintenanceGridControl {
            get { return _MaintenanceGridControl; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                NavigatorButtonClickEventHandler value1 = this.MaintenanceGridControl_EmbeddedNavigator_ButtonClick;
                GridControl MaintenanceGridControl1 = this._MaintenanceGridControl;
                if (MaintenanceGridControl1 != null) {
                    MaintenanceGridControl1.EmbeddedNavigator.ButtonClick -= value1;
                }

                this._MaintenanceGridControl = value;
                MaintenanceGridControl1 = this._MaintenanceGridControl;
                if (MaintenanceGridControl1 != null) {
                    MaintenanceGridControl1.EmbeddedNavigator.ButtonClick += value1;

                }
            }
        }
        public SnippetCategoryView(IBaseMaintenance BaseMaintenance) {
            // This call is required by the designer.
            InitializeComponent();
            // This must come after InitializeComponent, because MaintenanceGrid returns GridView1,
            // which is null until then.
            vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);
            presenter = new SnippetCategoryPresenter(this);
            this._baseMaintenance = BaseMaintenance;
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page";
            this.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove";
        }
        /// <summary>
        /// The getter reads the presenter's list, while the setter stores into the local field that
        /// DeleteRecord searches.
        /// </summary>
        XPCollection<SnippetCategory> ISnippetCategory.SnippetCategoryList {
            get {
                return presenter.SnippetCategoryList;
            }
            set {

                BindingSource sc = SnippetCategoryBindingSource;

                // Binding is suspended while DataSource is swapped, so the grid does not react to
                // the source midway through the change.
                sc.SuspendBinding();

                SnippetCategoryList = value;
                sc.DataSource = SnippetCategoryList;

                sc.ResumeBinding();
                // Columns are fitted after binding resumes, so their widths reflect the newly
                // loaded rows.
                GridView1.BestFitColumns();
            }
        }
        public void AddNew() {
            this.SnippetCategoryBindingSource.AddNew();
        }
        /// <summary>
        /// EndEdit pushes the row being edited into its object before presenter.Update runs.
        /// Without it, that row's last change would be left out. IsValid always returns true here.
        /// </summary>
        public void ApplyChanges() {
            if (IsValid()) {
                SnippetCategoryBindingSource.EndEdit();
                presenter.Update();
            }
        }
        public bool IsValid() {
            return true;
        }
        public void Cancel() {
            SnippetCategoryBindingSource.CancelEdit();
        }
        public void ExcelExport(string fileLocation) {
            // The export title carries the current date formatted as yyyyMMdd, an eight-digit
            // year-month-day stamp.
            MainForm.ExportReportToExcel(GridView1, string.Format("Data Maintenance - Snippets ({0})", Strings.Format(DateAndTime.Now, "yyyyMMdd")), null);
        }
        public void PrintGrid() {
            // A print preview opens only when printing is available; otherwise the user gets an
            // information box instead.
            if (this.MaintenanceGridControl.IsPrintingAvailable) {
                this.MaintenanceGridControl.ShowPrintPreview();
            }
            else {
                DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }
        XPCollection<SnippetCategory> SnippetCategoryList {
            get {
                return _SnippetCategoryList;
            }
            set {
                _SnippetCategoryList = value;
            }
        }
        private void GridView1_KeyDown(object sender, KeyEventArgs e) {
            // The key is marked handled so the grid does no default Delete action of its own after
            // DeleteRecord.
            if (e.KeyCode == Keys.Delete) {
                DeleteRecord();
                e.Handled = true;
            }
        }
        public bool CanDeleteRecord(Guid RecordID) {

            // Referential integrity is checked against the SnippetCategory table for the given
            // key.
            return new MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.SnippetCategory, RecordID);
        }
        public void DeleteRecord() {
            // Any answer other than OK, including closing the box, leaves the data unchanged.
            var intMsgBoxResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
            if ((intMsgBoxResult != DialogResult.OK)) {
                return;
            }
            // A null key in the focused row becomes Guid.Empty; otherwise the cell value is cast
            // to Guid.
            Guid RecordID = ((GridView1.GetFocusedRowCellValue(GridView1.Columns[IDField])) == null) ? System.Guid.Empty : (Guid)(GridView1.GetFocusedRowCellValue(GridView1.Columns[IDField]));
            string RecordName = Conversions.ToString(GridView1.GetFocusedRowCellValue(GridView1.Columns[FieldName]));
            if (CanDeleteRecord(RecordID)) {
                // The object is found by key in the bound collection. If no object matches,
                // nothing is deleted and no message is shown.
                SnippetCategory snippetcategory = SnippetCategoryList.Lookup(RecordID);
                if (snippetcategory != null) {
                    snippetcategory.Delete();

                }
            }
            else {
                // A blocked delete is passed to the host with the key and the name read from the
                // description column.
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Snippet, RecordID, RecordName, false);
            }
        }
        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, NavigatorButtonClickEventArgs e) {
            // Remove is marked handled so the navigator does not drop the row itself, which would
            // skip the confirmation and the integrity check.
            if (e.Button.ButtonType == NavigatorButtonType.Remove) {
                DeleteRecord();
                e.Handled = true;
            }
        }
        public bool HasChanges() {
            // Ending the edit first makes a pending cell change count in TrackingChanges.
            SnippetCategoryBindingSource.EndEdit();
            Boolean HasChanges = presenter.uOW.TrackingChanges;
            return (HasChanges);
        }
        public void ShowRelatedRecords() {
            Guid RecordID = Guid.Empty;
            string RecordName = string.Empty;
            GetRecord(ref RecordID, ref RecordName);
            _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.Snippet, RecordID, RecordName, false);
        }
        /// <summary>
        /// The name comes from the cell's display text, while DeleteRecord converts the raw cell
        /// value.
        /// </summary>
        private void GetRecord(ref Guid RecordID, ref string RecordName) {
            object focusedValue = GridView1.GetFocusedRowCellValue(GridView1.Columns[IDField]);
            RecordID = (focusedValue == null) ? Guid.Empty : (Guid)focusedValue;
            RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns[FieldName]);
        }
        public GridView MaintenanceGrid {
            get {
                return GridView1;
            }
        }
        /// <summary>
        /// Besides toggling the auto-filter row, this sets powder-blue row backgrounds and clears
        /// the active filter, so any filter in force is dropped each time it is called.
        /// </summary>
        public void SetAutoFilterRow(bool ShowAutoFilterRow) {
            GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
            GridView1.Appearance.Row.BackColor = Color.PowderBlue;
            GridView1.Appearance.Row.Options.UseBackColor = true;
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            GridView1.ActiveFilter.Clear();
        }
    }

}
