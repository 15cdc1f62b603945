/*
 * Lets the user list client–segment links for chosen segments, tick rows and hand them to an SMS
 * broadcast dialog, and on a second tab build new client-to-segment allocations and save them.
 * ClientSegmentPresenter is created with this control as its view and pushes data in through the
 * ClientSegmentList, ClientList and SegmentList setters, which bind the grids, lookups and segment
 * combos. Changing the segment combo or pressing Refresh asks the presenter to reload, then marks
 * every loaded row as selected. Preview creates ClientSegment objects for unallocated clients and
 * shows them in the allocation grid. ApplyChanges deletes the unticked ones and then calls
 * presenter.Update. Both grids track their checkbox column through the IsSelected flag on each
 * ClientSegment.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPrinting;
using DevExpress.Xpo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.Data;
using vellaLix.UI.My;
using DevExpress.XtraEditors.Repository;

namespace vellaLix.UI
{
    public partial class ClientSMSBroadcast : System.Windows.Forms.UserControl, IClientSegment, IMaintenanceControlGrid
    {

        /// <summary>
        /// IDField names the key column in both grids, which the designer uses as caption and field
        /// name. DeleteRecord and GetRecord read the focused row's Guid through it. FieldName is
        /// looked up by name in the same two methods to get the record's display name.
        /// </summary>
        private const string IDField = "ClientSegmentGUID";
        private const string FieldName = "Segment.Name";

        /// <summary>
        /// Holds the preview list built by sbPopulateList_Click and bound to the allocation grid;
        /// ApplyChanges and the select buttons work on that bound list.
        /// </summary>
        private XPCollection<Data.ClientSegment> _clientsForAllocation;
        private IBaseMaintenance _baseMaintenance;
        private ClientSegmentPresenter presenter;
        private XPCollection<Data.ClientSegment> _editedList;
        /// <summary>
        /// The wait dialog brackets the whole setup. The presenter is created only after
        /// InitializeComponent, so any view setter it calls finds the grids and editors already
        /// built.
        /// </summary>
        public ClientSMSBroadcast(IBaseMaintenance BaseMaintenance)
        {
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading data...");

            InitializeComponent();
            // MaintenanceGrid returns gvSegmentClients, so the find panel and filter settings
            // apply to the segment-clients grid, not the allocation grid.
            global::vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);
            presenter = new ClientSegmentPresenter(this);
            _baseMaintenance = BaseMaintenance;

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

            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        #region "SETUP"
        public XPCollection<Data.ClientSegment> ClientSegmentList
        {
            get { return _editedList; }
            // DataMember is cleared before DataSource is set so the grid binds the collection
            // itself rather than a member of it. BestFitColumns then sizes the columns to the new
            // rows. RefereshClientList iterates this list after the presenter reloads, so the
            // presenter is expected to assign it here.
            set
            {
                _editedList = value;
                GridControl grid = MaintenanceGridControl;
                grid.DataMember = "";
                grid.DataSource = _editedList;
                gvSegmentClients.BestFitColumns();
            }
        }
        public ICollection<UserVisibleClientList> ClientList
        {
            // Builds the client lookup used by the Client column, keyed by ClientGUID. This
            // matches the grid field "Client!Key", which binds the referenced client's key.
            // Columns are cleared first so repeated assignments do not stack duplicate columns.
            // The ID column is hidden so only the name shows in the dropdown.
            set
            {
                repoSegmentClientLUE.DataSource = value;
                repoSegmentClientLUE.ValueMember = "ClientGUID";
                repoSegmentClientLUE.DisplayMember = "ClientFirstLastName";
                repoSegmentClientLUE.Columns.Clear();

                repoSegmentClientLUE.NullText = "(Select a Client)";
                LookUpColumnInfo column1 = new LookUpColumnInfo("ClientGUID", "Client ID");
                column1.Visible = false;
                LookUpColumnInfo column2 = new LookUpColumnInfo("ClientFirstLastName", "Client Name");

                repoSegmentClientLUE.Columns.Add(column1);
                repoSegmentClientLUE.Columns.Add(column2);
            }
        }
        public XPCollection<Segment> SegmentList
        {
            // ValueMember "This" makes the lookup value the Segment object itself, matching the
            // grid field "Segment!", which binds the referenced object rather than its key. Both
            // checked combos share the same data source and members. Each is reset to an empty
            // edit value so it starts with no segments checked.
            set
            {
                repoSegmentLUE.DataSource = value;
                repoSegmentLUE.ValueMember = "This";
                repoSegmentLUE.DisplayMember = "SegmentName";
                repoSegmentLUE.Columns.Clear();

                repoSegmentLUE.NullText = "(Select a Segment)";
                LookUpColumnInfo column1 = new LookUpColumnInfo("SegmentGUID", "Segment ID");
                column1.Visible = false;
                LookUpColumnInfo column2 = new LookUpColumnInfo("SegmentName", "Client");

                repoSegmentLUE.Columns.Add(column1);
                repoSegmentLUE.Columns.Add(column2);

                ccbSegments.Properties.DataSource = value;
                ccbSegments.Properties.DisplayMember = repoSegmentLUE.DisplayMember;
                ccbSegments.Properties.ValueMember = repoSegmentLUE.ValueMember;
                // With an empty EditValue, RefereshClientList skips loading, so resetting here
                // does not trigger a presenter reload if EditValueChanged is raised.
                ccbSegments.SetEditValue("");
                ccbSegments.Text = " ";

                ccbSegmentForUnlisted.Properties.DataSource = value;
                ccbSegmentForUnlisted.Properties.DisplayMember = repoSegmentLUE.DisplayMember;
                ccbSegmentForUnlisted.Properties.ValueMember = repoSegmentLUE.ValueMember;
                ccbSegmentForUnlisted.SetEditValue("");
                ccbSegmentForUnlisted.Text = " ";
            }
        }
        #endregion

        #region "AddNew"
        public void AddNew()
        {

        }
        #endregion

        #region "Save"
        public void ApplyChanges()
        {
            // Nothing is saved unless the user confirms with Yes.
            if (XtraMessageBox.Show("Only selected items will be updated. Do you wish to continue?", "WARNING! Finalize Selection", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) == DialogResult.Yes)
            {
                if (this.IsValid())
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Saving Segment allocation...");

                    //Remove the unselected items from the Unit of Work
                    if (gcClientListAllocation.DataSource != null)
                    {
                        List<ClientSegment> DeleteClientSegment = new List<ClientSegment>();
                        // Walks the bound allocation list from the last index to the first,
                        // collecting unticked rows. The deletes are issued afterwards in one
                        // Session.Delete call, so the collection is not changed while it is being
                        // read. For example, with five rows where rows 1 and 3 are unticked, the
                        // list holds rows 3 and 1, and both are deleted before presenter.Update
                        // runs.
                        for (int indx = (gcClientListAllocation.DataSource as XPCollection<ClientSegment>).Count - 1; indx >= 0; indx += -1)
                        {
                            if (!(gcClientListAllocation.DataSource as XPCollection<ClientSegment>)[indx].IsSelected)
                                DeleteClientSegment.Add((gcClientListAllocation.DataSource as XPCollection<ClientSegment>)[indx]);
                        }
                        (gcClientListAllocation.DataSource as XPCollection<ClientSegment>).Session.Delete(DeleteClientSegment);
                    }

                    presenter.Update();
                    // The allocation grid becomes read-only after saving; sbPopulateList_Click
                    // makes it editable again on the next preview.
                    gvClientListAllocation.OptionsBehavior.Editable = false;

                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }
        }
        #endregion

        #region "Validate"
        public bool IsValid()
        {
            return true;
        }
        #endregion

        #region "Cancel"
        public void Cancel()
        {
        }
        #endregion

        public void ExcelExport(string fileLocation)
        {
            // The export is titled with the current date formatted as yyyyMMdd.
            MainForm.ExportReportToExcel(gvSegmentClients, string.Format("Data Maintenance - GST Codes ({0})", Strings.Format(System.DateTime.Now, "yyyyMMdd"))
            , null);
        }
        public void PrintGrid()
        {
            // Print preview opens only when the grid reports printing is available; otherwise the
            // user gets an information message.
            if (this.MaintenanceGridControl.IsPrintingAvailable)
                this.MaintenanceGridControl.ShowPrintPreview();
            else
                XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        private void GridView1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            // Routes the Delete key to the same confirm-and-check path as the navigator's Remove
            // button. Handled stops the grid from running its own key handling.
            if (e.KeyCode == Keys.Delete)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }
        #region "DataDeleting"
        public bool CanDeleteRecord(Guid RecordID)
        {
            return new MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.SegmentClient, RecordID);
        }
        /// <summary>
        /// Asks for confirmation, then reads the focused row's Guid, using Guid.Empty when the cell
        /// is null. MaintenanceReferentialIntegrity decides whether the SegmentClient record may
        /// go. If it may, the current item is passed to presenter.Delete. If not, the related
        /// records are listed instead, using RecordName as the caption.
        /// </summary>
        public void DeleteRecord()
        {
            DialogResult result = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);
            if (result != DialogResult.OK)
                return;

            //Get ID
            Guid RecordID = gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns[IDField]) == null ? Guid.Empty : (Guid)gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns[IDField]);
            string RecordName = Conversions.ToString(gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns[FieldName]));
            //Test if referenced somewhere
            if (CanDeleteRecord(RecordID))
            {
                //get the grid that is being used
                GridControl currentGrid = gvSegmentClients.GridControl;
                //get the row(single item) for the focused grids datasource
                Data.ClientSegment currentRow = (Data.ClientSegment)currentGrid.BindingContext[currentGrid.FocusedView.DataSource].Current;
                if (!ReferenceEquals(currentRow, null))
                {
                    presenter.Delete(currentRow);
                }
            }
            else
            {
                //Show Related records
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.SegmentClient, RecordID, RecordName, false);
            }
        }

        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, NavigatorButtonClickEventArgs e)
        {
            // Only the Remove button is intercepted. Setting Handled keeps the navigator from
            // deleting the row itself, so deletion always goes through DeleteRecord.
            if (e.Button.ButtonType == NavigatorButtonType.Remove)
            {
                DeleteRecord();
                e.Handled = true;
            }
        }
        #endregion

        #region "Dirty"
        public bool HasChanges()
        {
            return presenter.HasChanges();
        }
        #endregion

        #region "RelatedRecords"
        public void ShowRelatedRecords()
        {
            //Get ID
            Guid RecordID = Guid.Empty;
            string RecordName = string.Empty;
            // GetRecord fills both values by reference from the focused row. The name uses the
            // cell's display text, not its raw value.
            GetRecord(ref RecordID, ref RecordName);
            _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.SegmentClient, RecordID, RecordName, false);
        }
        private void GetRecord(ref Guid RecordID, ref string RecordName)
        {
            RecordID = gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns[IDField]) == null ? Guid.Empty : (Guid)gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns[IDField]);
            RecordName = gvSegmentClients.GetFocusedRowCellDisplayText(gvSegmentClients.Columns[FieldName]);
        }
        #endregion

        #region "Grid Interface"

        public GridView MaintenanceGrid
        {
            get { return gvSegmentClients; }
        }

        /// <summary>
        /// Besides toggling the filter row, this sets a powder-blue row colour. It also clears the
        /// active filter so rows hidden by an earlier filter reappear.
        /// </summary>
        public void SetAutoFilterRow(bool ShowAutoFilterRow)
        {
            gvSegmentClients.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
            gvSegmentClients.Appearance.Row.BackColor = Color.PowderBlue;
            gvSegmentClients.Appearance.Row.Options.UseBackColor = true;
            gvSegmentClients.OptionsView.EnableAppearanceEvenRow = true;
            gvSegmentClients.OptionsView.EnableAppearanceOddRow = true;

            //Clear Filter
            gvSegmentClients.ActiveFilter.Clear();
        }

        #endregion
        
        private void ccbSegments_EditValueChanged(object sender, EventArgs e)
        {
            RefereshClientList(ccbSegments.Text, true);
        }

        private void sbRefreshClientList_Click(object sender, EventArgs e)
        {
            RefereshClientList(ccbSegments.Text, true);
        }
        /// <summary>
        /// segments is the combo's text, which is passed to presenter.RefreshSegmentClientList as
        /// is. The presenter null check covers events raised before the constructor assigns the
        /// field. After a load, every row is marked IsSelected so a broadcast covers all listed
        /// clients by default. With forceReload false, only the marking step runs.
        /// </summary>
        private void RefereshClientList(string segments, bool forceReload)
        {
            if (presenter != null)
                if (!string.IsNullOrEmpty(ccbSegments.EditValue.ToString()))
                {
                    if (forceReload)
                        presenter.RefreshSegmentClientList(segments);
                    foreach (var clientSegmnt in ClientSegmentList)
                        clientSegmnt.IsSelected = true;
                }
        }

        private void ceGroupBySegment_CheckedChanged(object sender, EventArgs e)
        {
            // When the segment grid has no data source, the list is first passed through
            // RefereshClientList without reloading, then the grid is grouped or ungrouped.
            if(MaintenanceGrid.DataSource == null)
                RefereshClientList(ccbSegments.Text, false);
            GroupBySegment(gvSegmentClients, ceGroupBySegment);
        }

        private void sbPopulateList_Click(object sender, EventArgs e)
        {
            // At least one segment must be checked in the allocation combo; an empty or blank text
            // stops the preview with a message.
            if (ccbSegmentForUnlisted.EditValue == null || string.IsNullOrEmpty(ccbSegmentForUnlisted.Text.Trim()))
            {
                XtraMessageBox.Show("Please select a MailChimp Segment before proceeding.", "No Segment Selected", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Processing...");

            // Lookup editors are attached here so the Segment and Client columns of the preview
            // show names instead of raw objects and keys.
            colSegment.ColumnEdit = repoSegmentLUE;
            colClient.ColumnEdit = repoSegmentClientLUE;

            //Get all unallocated clients
            XPView unAllocatedClientsView = presenter.GetUnallocatedClientList();

            // The base list is fetched with "All" when clients that already have segments are to
            // be included, or "None" otherwise. New pairs are added to this list.
            if (ceIncludeClientsWithExistingSegments.Checked)
                ClientsForAllocation = presenter.GetSegmentClientList("All");
            else
                ClientsForAllocation = presenter.GetSegmentClientList("None");
            XPCollection<Segment> segmentCollection = ccbSegmentForUnlisted.Properties.DataSource as XPCollection<Segment>;
            foreach (CheckedListBoxItem segmentItem in ccbSegmentForUnlisted.Properties.Items)
            {
                if (segmentItem.CheckState == CheckState.Checked)
                {
                    //Find matched_segment for the selected segment
                    Segment matchedSegment = null;
                    // The checked item's description is matched to a Segment by comparing trimmed
                    // names; the first match wins.
                    foreach (Segment itmSegment in segmentCollection)
                    {
                        if (itmSegment.SegmentName.Trim().Equals(segmentItem.Description.Trim()))
                        {
                            matchedSegment = itmSegment as Segment;
                            break;
                        }
                    }
                    foreach (ViewRecord selectClientRecord in unAllocatedClientsView)
                    {

                        // Each unallocated client is loaded by key from ClientSegmentList's
                        // session, so the segment list must already be bound. A null ClientGUID
                        // becomes Guid.Empty.
                        Client client = ClientSegmentList.Session.GetObjectByKey<Client>(selectClientRecord["ClientGUID"] == null ? Guid.Empty : (Guid)selectClientRecord["ClientGUID"]);
                        //If not yet added
                        if (ClientsForAllocation.Where(clientSegmnt => clientSegmnt.Client.ClientGUID == client.ClientGUID 
                            && string.Equals(clientSegmnt.Segment.SegmentName, segmentItem.Description, StringComparison.Ordinal)).Count() <= 0)
                        {
                            // New records are created in the session of presenter.SegmentList and
                            // saved before being added to the preview list.
                            ClientSegment AddRecord = new ClientSegment(presenter.SegmentList.Session) { Client = client, Segment = matchedSegment };
                            AddRecord.Save();
                            ClientsForAllocation.Add(AddRecord);
                        }
                    }
                }
            }

            gcClientListAllocation.DataSource = ClientsForAllocation;
            gvClientListAllocation.OptionsBehavior.Editable = true;
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }
        public XPCollection<Data.ClientSegment> ClientsForAllocation
        {
            get { return _clientsForAllocation; }
            set { _clientsForAllocation = value; }
        }

        /// <summary>
        /// BeginUpdate and EndUpdate batch the flag changes so the grid redraws once rather than
        /// once per row. Nothing happens when no preview has been built.
        /// </summary>
        private void SelectAllAllocatedItems(bool WillSelect)
        {
            if (gcClientListAllocation.DataSource != null)
            {
                gcClientListAllocation.BeginUpdate();
                foreach (ClientSegment clientSegment in (XPCollection<ClientSegment>)gcClientListAllocation.DataSource)
                    clientSegment.IsSelected = WillSelect;
                gcClientListAllocation.EndUpdate();
            }
        }
        private void sbSelectAll_Click(object sender, EventArgs e)
        {
            SelectAllAllocatedItems(true);
        }

        private void sbSelectNone_Click(object sender, EventArgs e)
        {
            SelectAllAllocatedItems(false);
        }
        /// <summary>
        /// Groups or ungroups the given grid by its "Segment!" column depending on the checkbox.
        /// Groups are expanded again after grouping so the new groups open expanded.
        /// </summary>
        private void GroupBySegment(GridView targetGrid, CheckEdit targetEditor)
        {
            if (targetEditor.Checked)
            {
                targetGrid.ExpandAllGroups();
                //AWAYS ASK THE GRIDVIEW FOR THE COLUMN FIRST. Never ask column.gridview!
                targetGrid.Columns["Segment!"].Group();
                targetGrid.ExpandAllGroups();
            }
            else
            {
                targetGrid.Columns["Segment!"].UnGroup();
            }
        }

        private void ceGroupAllocationList_CheckedChanged(object sender, EventArgs e)
        {
            GroupBySegment(gvClientListAllocation, ceGroupAllocationList);
        }

        private void sbSMSBroadcast_Click(object sender, EventArgs e)
        {
            // The dialog receives the collection bound to the segment-clients grid, including each
            // row's IsSelected flag as set by the checkboxes and select buttons.
            FormSMSBroadcast smsBroadcastForm = new FormSMSBroadcast((XPCollection<Data.ClientSegment>)MaintenanceGrid.DataSource);
            smsBroadcastForm.ShowDialog();
        }

        private void repoDeleteSegmentClientBE_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            // Unlike DeleteRecord, this calls Delete directly on the focused ClientSegment after a
            // Yes, with no referential check or presenter call.
            if(XtraMessageBox.Show("Are you sure to want to remove this Client's Segment?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == DialogResult.Yes)
                ((Data.ClientSegment)gvSegmentClients.GetFocusedRow()).Delete();
        }

        private void sbSegmentSelectAll_Click(object sender, EventArgs e)
        {
            SelectAllSegmentClientItems(true);
        }

        private void sbSegmentClearSelection_Click(object sender, EventArgs e)
        {
            SelectAllSegmentClientItems(false);
        }
        /// <summary>
        /// Mirrors SelectAllAllocatedItems for the segment-clients grid, setting IsSelected on
        /// every bound row inside one BeginUpdate/EndUpdate pair.
        /// </summary>
        private void SelectAllSegmentClientItems(bool PutCheck)
        {
            if (MaintenanceGridControl.DataSource != null)
            {
                MaintenanceGridControl.BeginUpdate();
                foreach (ClientSegment clientSegment in (XPCollection<ClientSegment>)MaintenanceGridControl.DataSource)
                    clientSegment.IsSelected = PutCheck;
                MaintenanceGridControl.EndUpdate();
            }
        }
    }
}
