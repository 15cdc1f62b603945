/*
 * Shows a caller-supplied list of clients with proposed new IDs and, on approval, writes each ID
 * to the matching Client through a unit of work. The caller must set AllocatedClientList,
 * OrignalLastNumber and a session (through the constructor or Session) before the form is shown.
 * Load binds the list to the grid and reports its size. Approve looks up each row's client by
 * GUID, sets its FriendlyClientID, commits, and marks the row processed. It then advances the
 * stored last-generated number by the count of updated clients and asks the main form to sync
 * contacts.
 */
using System;
using DevExpress.XtraEditors;
using DevExpress.Xpo;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.Data.Filtering;
using vellaLix.Data;
using MPSync;

namespace vellaLix.UI
{
    public partial class AllocateClientIDForm : XtraForm
    {
        public AllocateClientIDForm() : base()
        {
            Load += AllocateClientForm_Load;
            // This call is required by the designer.
            InitializeComponent();
        }

        // Constructor with a session param.
        public AllocateClientIDForm(UnitOfWork session) : this()
        {
            // The parameterless constructor leaves the session null, so Session must be set before
            // Approve, which calls methods on _session.
            _session = session;
        }

        /// <summary>
        /// Base value the Approve handler adds the updated count to; for example, 500 with 3
        /// clients updated stores "503".
        /// </summary>
        private long _orignalLastNumber = 0L;
        private UnitOfWork _session;
        /// <summary>
        /// This must be set before Load, because RefreshList binds it and reads its Count.
        /// </summary>
        private List<AllocatedClient> _allocatedClientList;

        public List<AllocatedClient> AllocatedClientList
        {
            get
            {
                return _allocatedClientList;
            }

            set
            {
                _allocatedClientList = value;
            }
        }

        public long OrignalLastNumber
        {
            get
            {
                return _orignalLastNumber;
            }

            set
            {
                _orignalLastNumber = value;
            }
        }

        public UnitOfWork Session
        {
            get
            {
                return _session;
            }

            set
            {
                _session = value;
            }
        }

        private void AllocateClientForm_Load(object sender, EventArgs e)
        {
            Icon = My.Resources.Resources.bpa;
            RefreshList();
        }

        private void RefreshList()
        {
            global::vellaLix.UI.My.MyProject.Forms.MainForm.ShowNewWaitDialog("Refreshing list... please wait.");
            gcMain.BeginUpdate();
            gcMain.DataSource = AllocatedClientList;
            gcMain.Refresh();
            gcMain.EndUpdate();
            // The count is the number of candidate rows passed in, not the number yet processed.
            notePanel.Text = string.Format("There are {0} candidate(s) for Client ID allocation.", _allocatedClientList.Count);
            global::vellaLix.UI.My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        /// <summary>
        /// The grid's columns read these properties by field name, so renaming one breaks the
        /// binding. The designer shows only Name and NewClientID.
        /// </summary>
        public class AllocatedClient
        {
            public AllocatedClient(): base()
            {

            }
            private string _clientGUID;
            private bool _isProcessed;
            private string _newClientID;
            private string _name;

            public string ClientGUID
            {
                get
                {
                    return _clientGUID;
                }

                set
                {
                    _clientGUID = value;
                }
            }

            public string Name
            {
                get
                {
                    return _name;
                }

                set
                {
                    _name = value;
                }
            }

            public string NewClientID
            {
                get
                {
                    return _newClientID;
                }

                set
                {
                    _newClientID = value;
                }
            }

            public bool IsProcessed
            {
                get
                {
                    return _isProcessed;
                }

                set
                {
                    _isProcessed = value;
                }
            }
        }

        private void sbApprove_Click(object sender, EventArgs e)
        {
            if (DevExpress.XtraEditors.XtraMessageBox.Show("WARNING: This operation is irreversible. Once you click Approve, the changes will be permanent.\r\n\r\n\r\n\r\nAre you sure you wish to proceed?\r\n", "Warning - Irreversible Operation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == DialogResult.Yes)
            {
                global::vellaLix.UI.My.MyProject.Forms.MainForm.ShowNewWaitDialog("Updating ...");
                int i = 0;
                try
                {
                    // Iterates the list bound in RefreshList by casting DataSource back to
                    // List<AllocatedClient>.
                    foreach (AllocatedClient allocatedClient in (List<AllocatedClient>)gcMain.DataSource)
                    {
                        // Rows whose GUID matches no client are skipped and are not counted in i.
                        var client = _session.FindObject<Client>(CriteriaOperator.Parse("ClientGUID = ?", allocatedClient.ClientGUID));
                        if (client != null)
                        {
                            client.FriendlyClientID = allocatedClient.NewClientID;
                            global::vellaLix.UI.My.MyProject.Forms.MainForm.ShowNewWaitDialog("Setting - " + allocatedClient.NewClientID);
                            // Each client is committed on its own. If a later row throws, the
                            // earlier rows stay saved, the exception is swallowed and the loop
                            // stops there.
                            _session.CommitChanges();
                            allocatedClient.IsProcessed = true;
                            // Counts only clients whose change was committed, so i matches the
                            // rows saved even when the loop ends early.
                            i = checked(i + 1);
                        }
                    }

                }
                catch (Exception)
                {
                }
                finally
                {
                    // Runs even after an exception and stores OrignalLastNumber plus the committed
                    // count as a string under "LastGeneratedClientID".
                    CalteBex.Config.setDBOptionValue("LastGeneratedClientID", string.Format("{0}", string.Format("{0}", checked(OrignalLastNumber + i))));
                    global::vellaLix.UI.My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    XtraMessageBox.Show(string.Format("Record quantity updated : {0}", i), "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    // Setting DialogResult closes the modal form with OK. The contact sync is then
                    // requested on the open form named "MainForm".
                    DialogResult = DialogResult.OK;
                    ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Contact);
                }
            }
        }
    }
}
