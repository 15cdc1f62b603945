/*
 * Shows a prepared list of client SLK allocations in a grid and, on approval, writes each valid
 * allocation's new SLK onto the matching Client in the supplied XPO unit of work. The caller sets
 * AllocatedClientSLKList and Session before the form loads. On Load the list is bound to the grid
 * and the note panel reports how many items are valid. Approve walks the bound list, commits each
 * client, marks each updated item as processed, then reports the count and triggers a sync on the
 * main form. Rows whose new SLK text begins with ERROR are shaded, and the grid can be previewed
 * for printing.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Windows.Forms;

using DevExpress.XtraPrinting;
using DevExpress.XtraPrintingLinks;
using Microsoft.VisualBasic;
using vellaLix.Data;
using vellaLix.UI.My.Resources;
using Resources = vellaLix.UI.My.Resources.Resources;

namespace vellaLix.UI
{
    public partial class AllocateClientSLKForm : DevExpress.XtraEditors.XtraForm
    {

        #region Constructors

        public AllocateClientSLKForm() : base()
        {
            Load += AllocateClientForm_Load;

            // This call is required by the designer.
            InitializeComponent();
        }

        /// <summary>
        /// Supplies the unit of work that sbApprove_Click uses to find and commit Client objects;
        /// the parameterless constructor leaves it null.
        /// </summary>
        public AllocateClientSLKForm(DevExpress.Xpo.UnitOfWork session) : this()
        {
            Session = session;
        }

        #endregion

        #region Properties

        /// <summary>
        /// Must be assigned before the form loads: RefreshList binds it and GetValidItemCount
        /// iterates it, so a null list would throw during Load.
        /// </summary>
        public List<AllocatedClientSLK> AllocatedClientSLKList { get; set; }

        public DevExpress.Xpo.UnitOfWork Session { get; set; }

        #endregion

        #region Form events

        private void AllocateClientForm_Load(object sender, EventArgs e)
        {
            Icon = Resources.bpa;
            RefreshList();
        }

        #endregion

        #region Methods

        /// <summary>
        /// Binding happens inside BeginUpdate/EndUpdate so the grid redraws once; with 5 rows of
        /// which 3 are valid, the note panel reports 3 candidates.
        /// </summary>
        private void RefreshList()
        {
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Refreshing list... please wait.");

            gcMain.BeginUpdate();
            gcMain.DataSource = AllocatedClientSLKList;
            gcMain.Refresh();
            gcMain.EndUpdate();

            notePanel.Text = string.Format("There are {0} candidate(s) for Client SLK allocation.", GetValidItemCount());

            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        /// <summary>
        /// Counts only items whose IsValid is true; invalid rows still appear in the grid, and
        /// Approve skips them too.
        /// </summary>
        private int GetValidItemCount()
        {
            var c = 0;

            foreach (var i in AllocatedClientSLKList)
            {
                if (i.IsValid)
                    c += 1;
            }

            return c;
        }

        #endregion

        #region Control events

        private void sbApprove_Click(object sender, EventArgs e)
        {
            if (DevExpress.XtraEditors.XtraMessageBox.Show("WARNING: This operation is irreversible. Once you click Approve, the changes will be permanent." + "\r\n\r\n" + "\r\n\r\n" + "Are you sure you wish to proceed?" + "\r\n", "Warning - Irreversible Operation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == DialogResult.Yes)
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Updating ...");

                var cv = 0;
                try
                {
                    // Reads the list back from the grid's data source, which RefreshList set to
                    // AllocatedClientSLKList.
                    foreach (var p in (List<AllocatedClientSLK>)gcMain.DataSource)
                    {
                        if (p.IsValid)
                        {
                            // An item with no Client matching its ClientGUID is skipped without a
                            // message and is not counted.
                            var c = Session.FindObject<Client>(DevExpress.Data.Filtering.CriteriaOperator.Parse("ClientGUID = ?", p.ClientGUID));
                            if (c is not null)
                            {
                                c.SLK = p.NewClientSLK;
                                My.MyProject.Forms.MainForm.ShowNewWaitDialog(string.Format("Processing... ({0})", p.NewClientSLK));
                                // Commits after each client, so if a later item throws, earlier
                                // SLKs stay saved and are already included in cv.
                                Session.CommitChanges();

                                p.IsProcessed = true;
                                cv += 1;
                            }
                        }
                    }
                }
                catch (Exception ex)
                {
                    // Any exception ends the loop and goes only to debug output; the user still
                    // sees the partial count in the message below.
                    Debug.Print(ex.Message);
                }
                finally
                {
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Record quantity updated : {0}", cv), "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    // Runs even after a failure, so the form reports OK whenever the user
                    // confirmed the warning.
                    DialogResult = DialogResult.OK;
                    ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.MYOB);
                }
            }
        }

        private void gvMain_RowStyle(object sender, DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs e)
        {
            var view = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
            // Negative row handles are skipped; the test reads the displayed NewClientSLK text
            // rather than the underlying value.
            if (e.RowHandle >= 0 && view.GetRowCellDisplayText(e.RowHandle, view.Columns["NewClientSLK"]).StartsWith("ERROR"))
            {
                e.Appearance.BackColor = System.Drawing.Color.DarkGray;
            }
        }

        private void sbPrint_Click(object sender, EventArgs e)
        {
            // Builds a landscape A4 print preview from the grid control.
            var ps = new PrintingSystem();
            ps.PageSettings.Landscape = true;
            var comp = new PrintableComponentLink(ps);
            comp.PaperKind = System.Drawing.Printing.PaperKind.A4;
            comp.Component = gcMain;
            comp.Landscape = true;
            comp.CreateDocument();
            comp.ShowPreviewDialog();
        }

        #endregion

    }
}
