/*
 * Lets the user decide which users may see one client's details by moving users between two lists.
 * The left grid shows NotPermittedUsers; the right side is a ClientAccessGrid that holds
 * PermittedUsers. A move by button or double-click builds a fresh ClientAccess in the presenter's
 * unit of work, adds it to the target collection and removes the row from the source grid. OK
 * checks the permitted list and then saves through the presenter.
 */
namespace vellaLix.UI
{
    using DevExpress.Data;
    using DevExpress.Utils;
    using DevExpress.Xpo;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Controls;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Grid;
    using DevExpress.XtraGrid.Views.Grid.ViewInfo;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using vellaLix.Data;
    using vellaLix.MPPresenter;
    using System;
    using System.CodeDom.Compiler;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using System.Xml.XPath;

    [DesignerGenerated]
    public partial class ClientAccessView : XtraForm, IClientAccess
    {
        public ClientAccessView(Guid _clientGUID)
        {
            // Creates every control and field used below, so it must run before anything else in
            // the constructor.
            this.InitializeComponent();
            this.Icon = vellaLix.UI.My.Resources.Resources.bpa;
            // Starts as Cancel, so closing by the Cancel button or the window's close box reports
            // Cancel; only a successful OK changes it.
            this.DialogResult = DialogResult.Cancel;
            this.ClientGUID = _clientGUID;
            // The grid is built before the presenter because the PermittedUsers property forwards
            // straight to it.
            this.AccessPermittedGrid = new ClientAccessGrid(this);
            this.LayoutControlItem2.Control = this.AccessPermittedGrid;
            this.presenter = new ClientAccessPresenter(this, false);
            this.grdNotPermitted.ExternalRepository = My.MyProject.Forms.MainForm.mpPersistentRepository;
            // Uses the shared "ddUsersAll" lookup so the cell shows the user behind the stored
            // UserID. The drop-down is turned off so the column only displays, which matches
            // AllowEdit being false in the designer.
            this.colUserID.ColumnEdit = this.grdNotPermitted.ExternalRepository.Items["ddUsersAll"];
            ((RepositoryItemLookUpEdit) this.colUserID.ColumnEdit).ShowDropDown = ShowDropDown.Never;
            this.AccessPermittedGrid.gvPermitted.DoubleClick += new EventHandler(this.gvPermitted_DoubleClick);
            this.LoadAccessPermittedGrid();
        }


        private void btOK_Click(object sender, EventArgs e)
        {
            // Two checks run in order: the primary practitioner first, then the per-user
            // permissions. Changes are saved, and the dialog returns OK, only when both pass;
            // otherwise a message is shown and the form stays open.
            if (this.AccessPermittedGrid.ValidatePrimary())
            {
                if (this.AccessPermittedGrid.ValidateUserPermissions())
                {
                    this.presenter.SaveChanges();
                    this.DialogResult = DialogResult.OK;
                    base.Close();
                }
                else
                {
                    XtraMessageBox.Show("Please set Demographics and History permissions if Consultation permissions are set for the Practitioner in RED before proceeding.", "No Primary Practitioner selected", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                }
            }
            else
            {
                XtraMessageBox.Show("Please set the Primary Practitioner and permissions to a value other than None before proceeding.", "No Primary Practitioner selected", MessageBoxButtons.OK, MessageBoxIcon.Hand);
            }
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            base.Close();
        }

        private void btnNotPermitted_Click(object sender, EventArgs e)
        {
            this.ProcessNotPermitted();
        }

        private void btnPermitted_Click(object sender, EventArgs e)
        {
            this.ProcessPermitted();
        }

        /// <summary>
        /// Builds a rule that paints one cell tomato-red in the named column of the permitted view
        /// whenever the expression is true. ApplyToRow is false, so the rest of the row keeps its
        /// normal colours.
        /// </summary>
        private GridFormatRule CreateConditionRule(string Field, string expression)
        {
            GridFormatRule rule = new GridFormatRule();
            FormatConditionRuleExpression expression2 = new FormatConditionRuleExpression();
            expression2.Appearance.BackColor = Color.Tomato;
            expression2.Appearance.Options.UseBackColor = true;
            expression2.Expression = expression;
            rule.ApplyToRow = false;
            rule.Column = this.AccessPermittedGrid.gvPermitted.Columns[Field];
            rule.Rule = expression2;
            return rule;
        }

        private void gvNotPermitted_DoubleClick(object sender, EventArgs e)
        {
            // The EventArgs are cast to MouseEventArgs for the click point. Double-clicks on
            // headers or empty space fall outside a row and are ignored.
            if (this.gvNotPermitted.CalcHitInfo(((MouseEventArgs)e).Location).InRow)
            {
                this.ProcessPermitted();
            }
        }

        private void gvPermitted_DoubleClick(object sender, EventArgs e)
        {
            if (this.AccessPermittedGrid.gvPermitted.CalcHitInfo(((MouseEventArgs)e).Location).InRow)
            {
                this.ProcessNotPermitted();
            }
        }

        private void LoadAccessPermittedGrid()
        {
            this.AccessPermittedGrid.LoadData();
        }

        public void ProcessNotPermitted()
        {
            // A null UserID means no row is selected in the permitted grid, so nothing happens.
            object userID = this.AccessPermittedGrid.UserID;
            if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(userID)))
            {
                ClientAccess access;
                // A new record is built rather than the existing one being moved. It starts with
                // no primary flag and every permission at 0.
                ClientAccess access2 = new ClientAccess(this.presenter.UOW) {
                    User = this.presenter.UOW.GetObjectByKey<Users>(RuntimeHelpers.GetObjectValue(userID)),
                    Client = this.presenter.UOW.GetObjectByKey<Client>(this.ClientGUID),
                    PrimaryPractitioner = false,
                    History = 0,
                    Consultations = 0,
                    Demographics = 0,
                    Documents = 0,
                    ManualUpdate = true
                };
                access = access2;
                // The new record is added before the source row is deleted, because userID was
                // read from that row's focus.
                this.NotPermittedUsers.Add(access);
                this.AccessPermittedGrid.DeleteRow();
            }
        }

        private void ProcessPermitted()
        {
            // Reads the user from the focused row. An empty grid gives null and leaves both lists
            // unchanged.
            object rowCellValue = this.gvNotPermitted.GetFocusedRowCellValue(this.colUserID);
            if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(rowCellValue)))
            {
                ClientAccess access;
                ClientAccess access2 = new ClientAccess(this.presenter.UOW) {
                    User = this.presenter.UOW.GetObjectByKey<Users>(RuntimeHelpers.GetObjectValue(rowCellValue)),
                    Client = this.presenter.UOW.GetObjectByKey<Client>(this.ClientGUID),
                    PrimaryPractitioner = false
                };
                // The helper fills access2 by reference with defaults based on the user's RoleID.
                new ClientAccessHelper().SetDefaultClientAccessPermissions(access2.User.RoleID, false, false, null, ref access2);
                // Set after the helper so the record is always flagged as manually updated,
                // whatever the defaults contain.
                access2.ManualUpdate = true;
                access = access2;
                this.PermittedUsers.Add(access);
                this.gvNotPermitted.DeleteRow(this.gvNotPermitted.FocusedRowHandle);
            }
        }

        public XPCollection<ClientAccess> PermittedUsers
        {
            get
            {
                return this.AccessPermittedGrid.PermittedUsers;
            }
            set
            {
                this.AccessPermittedGrid.PermittedUsers= value;
            }
        }

        private XPCollection<ClientAccess> _notPermittedUsers;
        private XPCollection<ClientAccess> _permittedUsers;
        /// <summary>
        /// Setting this also rebinds the left grid, so assigning a new collection replaces what the
        /// grid shows.
        /// </summary>
        public XPCollection<ClientAccess> NotPermittedUsers
        {
            get
            {
                return this._notPermittedUsers;
            }
            set
            {
                this._notPermittedUsers = value;
                this.grdNotPermitted.DataSource = this._notPermittedUsers;
            }
        }

        public XPCollection<vellaLix.Data.Users> ActiveUserList
        {
            get
            {
                return vellaLix.UI.My.MyApplication.ActiveUserList;
            }
        }

        public XPCollection<vellaLix.Data.Users> DisabledUserList
        {
            get
            {
                return vellaLix.UI.My.MyApplication.DisabledUserList;
            }
        }

        public XPCollection<vellaLix.Data.Users> PractitionerList
        {
            get
            {
                // Loaded lazily from the application-wide list on first read. A value set earlier
                // through the setter is kept instead.
                if (Information.IsNothing(this._practitionerList))
                {
                    this._practitionerList = vellaLix.UI.My.MyApplication.PractitionerList;
                }
                return this._practitionerList;
            }
            set
            {
                this._practitionerList = value;
            }
        }
    }
}
