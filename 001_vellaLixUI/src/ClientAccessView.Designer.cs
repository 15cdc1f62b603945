namespace vellaLix.UI
{
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Base;
    using DevExpress.XtraGrid.Views.Grid;
    using DevExpress.XtraLayout;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using vellaLix.Data;
    using System;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using System.Xml.Schema;

    public partial class ClientAccessView : XtraForm
    {
        private IContainer components;
        [AccessedThroughProperty("LayoutControl1")]
        private LayoutControl _LayoutControl1;
        [AccessedThroughProperty("LayoutControlGroup1")]
        private LayoutControlGroup _LayoutControlGroup1;
        [AccessedThroughProperty("PanelControl1")]
        private PanelControl _PanelControl1;
        [AccessedThroughProperty("btnNotPermitted")]
        private SimpleButton _btnNotPermitted;
        [AccessedThroughProperty("btnPermitted")]
        private SimpleButton _btnPermitted;
        [AccessedThroughProperty("colClientAccessGUID1")]
        private GridColumn _colClientAccessGUID1;
        [AccessedThroughProperty("colPrimaryPractitioner1")]
        private GridColumn _colPrimaryPractitioner1;
        [AccessedThroughProperty("chkPrimary")]
        private RepositoryItemCheckEdit _chkPrimary;
        [AccessedThroughProperty("colConsultations1")]
        private GridColumn _colConsultations1;
        [AccessedThroughProperty("grdNotPermitted")]
        private GridControl _grdNotPermitted;
        [AccessedThroughProperty("gvNotPermitted")]
        private GridView _gvNotPermitted;
        [AccessedThroughProperty("colClientAccessGUID")]
        private GridColumn _colClientAccessGUID;
        [AccessedThroughProperty("colUserID")]
        private GridColumn _colUserID;
        [AccessedThroughProperty("colPrimaryPractitioner")]
        private GridColumn _colPrimaryPractitioner;
        [AccessedThroughProperty("colConsultations")]
        private GridColumn _colConsultations;
        [AccessedThroughProperty("LayoutControlItem1")]
        private LayoutControlItem _LayoutControlItem1;
        [AccessedThroughProperty("LayoutControlItem3")]
        private LayoutControlItem _LayoutControlItem3;
        [AccessedThroughProperty("LayoutControlItem2")]
        private LayoutControlItem _LayoutControlItem2;
        [AccessedThroughProperty("btnCancel")]
        private SimpleButton _btnCancel;
        [AccessedThroughProperty("btOK")]
        private SimpleButton _btOK;
        [AccessedThroughProperty("LayoutControlItem4")]
        private LayoutControlItem _LayoutControlItem4;
        [AccessedThroughProperty("LayoutControlItem5")]
        private LayoutControlItem _LayoutControlItem5;
        [AccessedThroughProperty("EmptySpaceItem1")]
        private EmptySpaceItem _EmptySpaceItem1;
        [AccessedThroughProperty("colHistory")]
        private GridColumn _colHistory;
        [AccessedThroughProperty("colDemographics")]
        private GridColumn _colDemographics;
        [AccessedThroughProperty("colHistory1")]
        private GridColumn _colHistory1;
        [AccessedThroughProperty("colDemographics1")]
        private GridColumn _colDemographics1;
        [AccessedThroughProperty("SplitterItem2")]
        private SplitterItem _SplitterItem2;
        private ClientAccessGrid AccessPermittedGrid;
        private Guid _ClientGUID;
        private MPPresenter.ClientAccessPresenter presenter;
        private DevExpress.Xpo.XPCollection<Users> _practitionerList;

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.LayoutControl1 = new LayoutControl();
            this.btnCancel = new SimpleButton();
            this.btOK = new SimpleButton();
            this.PanelControl1 = new PanelControl();
            this.btnNotPermitted = new SimpleButton();
            this.btnPermitted = new SimpleButton();
            this.grdNotPermitted = new GridControl();
            this.gvNotPermitted = new GridView();
            this.colClientAccessGUID = new GridColumn();
            this.colUserID = new GridColumn();
            this.colPrimaryPractitioner = new GridColumn();
            this.colConsultations = new GridColumn();
            this.colHistory = new GridColumn();
            this.colDemographics = new GridColumn();
            this.LayoutControlGroup1 = new LayoutControlGroup();
            this.LayoutControlItem1 = new LayoutControlItem();
            this.LayoutControlItem3 = new LayoutControlItem();
            this.LayoutControlItem2 = new LayoutControlItem();
            this.LayoutControlItem4 = new LayoutControlItem();
            this.LayoutControlItem5 = new LayoutControlItem();
            this.EmptySpaceItem1 = new EmptySpaceItem();
            this.SplitterItem2 = new SplitterItem();
            this.colClientAccessGUID1 = new GridColumn();
            this.colPrimaryPractitioner1 = new GridColumn();
            this.chkPrimary = new RepositoryItemCheckEdit();
            this.colConsultations1 = new GridColumn();
            this.colHistory1 = new GridColumn();
            this.colDemographics1 = new GridColumn();
            ((ISupportInitialize) this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((ISupportInitialize) this.PanelControl1).BeginInit();
            this.PanelControl1.SuspendLayout();
            ((ISupportInitialize) this.grdNotPermitted).BeginInit();
            ((ISupportInitialize) this.gvNotPermitted).BeginInit();
            ((ISupportInitialize) this.LayoutControlGroup1).BeginInit();
            ((ISupportInitialize) this.LayoutControlItem1).BeginInit();
            ((ISupportInitialize) this.LayoutControlItem3).BeginInit();
            ((ISupportInitialize) this.LayoutControlItem2).BeginInit();
            ((ISupportInitialize) this.LayoutControlItem4).BeginInit();
            ((ISupportInitialize) this.LayoutControlItem5).BeginInit();
            ((ISupportInitialize) this.EmptySpaceItem1).BeginInit();
            ((ISupportInitialize) this.SplitterItem2).BeginInit();
            ((ISupportInitialize) this.chkPrimary).BeginInit();
            base.SuspendLayout();
            this.LayoutControl1.Controls.Add(this.btnCancel);
            this.LayoutControl1.Controls.Add(this.btOK);
            this.LayoutControl1.Controls.Add(this.PanelControl1);
            this.LayoutControl1.Controls.Add(this.grdNotPermitted);
            this.LayoutControl1.Dock = DockStyle.Fill;
            this.LayoutControl1.Location = new Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new Rectangle(0x471, 230, 0x217, 0x1cf);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new Size(0x3cc, 0x216);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            this.btnCancel.Image = My.Resources.Resources.cancel_16;
            this.btnCancel.Location = new Point(0x311, 0x1f4);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(0xaf, 0x16);
            this.btnCancel.StyleController = this.LayoutControl1;
            this.btnCancel.TabIndex = 8;
            this.btnCancel.Text = "&Cancel";
            this.btOK.Image = My.Resources.Resources.ok_16;
            this.btOK.Location = new Point(0x263, 0x1f4);
            this.btOK.Name = "btOK";
            this.btOK.Size = new Size(170, 0x16);
            this.btOK.StyleController = this.LayoutControl1;
            this.btOK.TabIndex = 7;
            this.btOK.Text = "&OK";
            this.PanelControl1.Controls.Add(this.btnNotPermitted);
            this.PanelControl1.Controls.Add(this.btnPermitted);
            this.PanelControl1.Location = new Point(0xd4, 12);
            this.PanelControl1.MinimumSize = new Size(50, 0);
            this.PanelControl1.Name = "PanelControl1";
            this.PanelControl1.Size = new Size(0x4e, 0x1e4);
            this.PanelControl1.TabIndex = 6;
            this.btnNotPermitted.Location = new Point(14, 0x98);
            this.btnNotPermitted.Name = "btnNotPermitted";
            this.btnNotPermitted.Size = new Size(0x2e, 0x17);
            this.btnNotPermitted.TabIndex = 0;
            this.btnNotPermitted.Text = "<";
            this.btnPermitted.Location = new Point(14, 0x6d);
            this.btnPermitted.Name = "btnPermitted";
            this.btnPermitted.Size = new Size(0x2e, 0x17);
            this.btnPermitted.TabIndex = 0;
            this.btnPermitted.Text = ">";
            this.grdNotPermitted.Location = new Point(12, 0x1c);
            this.grdNotPermitted.MainView = this.gvNotPermitted;
            this.grdNotPermitted.MinimumSize = new Size(100, 0x125);
            this.grdNotPermitted.Name = "grdNotPermitted";
            this.grdNotPermitted.ShowOnlyPredefinedDetails = true;
            this.grdNotPermitted.Size = new Size(0xbf, 0x1d4);
            this.grdNotPermitted.TabIndex = 4;
            this.grdNotPermitted.ViewCollection.AddRange(new BaseView[] { this.gvNotPermitted });
            this.gvNotPermitted.Columns.AddRange(new GridColumn[] { this.colClientAccessGUID, this.colUserID, this.colPrimaryPractitioner, this.colConsultations, this.colHistory, this.colDemographics });
            this.gvNotPermitted.GridControl = this.grdNotPermitted;
            this.gvNotPermitted.Name = "gvNotPermitted";
            this.gvNotPermitted.OptionsView.ShowGroupPanel = false;
            this.gvNotPermitted.OptionsView.ShowIndicator = false;
            this.colClientAccessGUID.Caption = "ClientAccessGUID";
            this.colClientAccessGUID.Name = "colClientAccessGUID";
            this.colUserID.Caption = "User";
            this.colUserID.FieldName = "User.UserID";
            this.colUserID.Name = "colUserID";
            this.colUserID.OptionsColumn.AllowEdit = false;
            this.colUserID.Visible = true;
            this.colUserID.VisibleIndex = 0;
            this.colPrimaryPractitioner.Caption = "PrimaryPractitioner";
            this.colPrimaryPractitioner.FieldName = "PrimaryPractitioner";
            this.colPrimaryPractitioner.Name = "colPrimaryPractitioner";
            this.colConsultations.Caption = "Consultations";
            this.colConsultations.Name = "colConsultations";
            this.colHistory.Caption = "History";
            this.colHistory.Name = "colHistory";
            this.colDemographics.Caption = "Demographics";
            this.colDemographics.Name = "colDemographics";
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new BaseLayoutItem[] { this.LayoutControlItem1, this.LayoutControlItem3, this.LayoutControlItem2, this.LayoutControlItem4, this.LayoutControlItem5, this.EmptySpaceItem1, this.SplitterItem2 });
            this.LayoutControlGroup1.Location = new Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new Size(0x3cc, 0x216);
            this.LayoutControlGroup1.TextVisible = false;
            this.LayoutControlItem1.Control = this.grdNotPermitted;
            this.LayoutControlItem1.Location = new Point(0, 0);
            this.LayoutControlItem1.MinSize = new Size(100, 0x139);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new Size(0xc3, 488);
            this.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem1.Text = "Not permitted";
            this.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem1.TextSize = new Size(0x42, 13);
            this.LayoutControlItem3.Control = this.PanelControl1;
            this.LayoutControlItem3.Location = new Point(0xc8, 0);
            this.LayoutControlItem3.MaxSize = new Size(82, 0);
            this.LayoutControlItem3.MinSize = new Size(82, 5);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new Size(82, 488);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            this.LayoutControlItem2.Location = new Point(0x11a, 0);
            this.LayoutControlItem2.MinSize = new Size(104, 40);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new Size(670, 488);
            this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem2.Text = "Permitted";
            this.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem2.TextSize = new Size(0x42, 13);
            this.LayoutControlItem4.Control = this.btOK;
            this.LayoutControlItem4.Location = new Point(0x257, 488);
            this.LayoutControlItem4.MaxSize = new Size(0xae, 0x1a);
            this.LayoutControlItem4.MinSize = new Size(0xae, 0x1a);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new Size(0xae, 0x1a);
            this.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem4.TextSize = new Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            this.LayoutControlItem5.Control = this.btnCancel;
            this.LayoutControlItem5.Location = new Point(0x305, 488);
            this.LayoutControlItem5.MaxSize = new Size(0xb3, 0x1a);
            this.LayoutControlItem5.MinSize = new Size(0xb3, 0x1a);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new Size(0xb3, 0x1a);
            this.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem5.TextSize = new Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new Point(0, 488);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new Size(0x257, 0x1a);
            this.EmptySpaceItem1.TextSize = new Size(0, 0);
            this.SplitterItem2.AllowHotTrack = true;
            this.SplitterItem2.Location = new Point(0xc3, 0);
            this.SplitterItem2.Name = "SplitterItem2";
            this.SplitterItem2.Size = new Size(5, 488);
            this.colClientAccessGUID1.Name = "colClientAccessGUID1";
            this.colPrimaryPractitioner1.Name = "colPrimaryPractitioner1";
            this.chkPrimary.Name = "chkPrimary";
            this.colConsultations1.Name = "colConsultations1";
            this.colHistory1.Name = "colHistory1";
            this.colDemographics1.Name = "colDemographics1";
            this.AutoScaleDimensions = new SizeF(6f, 13f);
            this.AutoScaleMode = AutoScaleMode.Font;
            base.ClientSize = new Size(0x3cc, 0x216);
            base.Controls.Add(this.LayoutControl1);
            base.Name = "ClientAccessView";
            this.Text = "Client Details Access (Clinical Notes etc)";
            ((ISupportInitialize) this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((ISupportInitialize) this.PanelControl1).EndInit();
            this.PanelControl1.ResumeLayout(false);
            ((ISupportInitialize) this.grdNotPermitted).EndInit();
            ((ISupportInitialize) this.gvNotPermitted).EndInit();
            ((ISupportInitialize) this.LayoutControlGroup1).EndInit();
            ((ISupportInitialize) this.LayoutControlItem1).EndInit();
            ((ISupportInitialize) this.LayoutControlItem3).EndInit();
            ((ISupportInitialize) this.LayoutControlItem2).EndInit();
            ((ISupportInitialize) this.LayoutControlItem4).EndInit();
            ((ISupportInitialize) this.LayoutControlItem5).EndInit();
            ((ISupportInitialize) this.EmptySpaceItem1).EndInit();
            ((ISupportInitialize) this.SplitterItem2).EndInit();
            ((ISupportInitialize) this.chkPrimary).EndInit();
            base.ResumeLayout(false);
        }

        internal virtual LayoutControl LayoutControl1
        {
            get
            {
                return this._LayoutControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControl1 = value;
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return this._LayoutControlGroup1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlGroup1 = value;
            }
        }

        internal virtual PanelControl PanelControl1
        {
            get
            {
                return this._PanelControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PanelControl1 = value;
            }
        }

        internal virtual SimpleButton btnNotPermitted
        {
            get
            {
                return this._btnNotPermitted;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnNotPermitted_Click);
                if (this._btnNotPermitted != null)
                {
                    this._btnNotPermitted.Click -= handler;
                }
                this._btnNotPermitted = value;
                if (this._btnNotPermitted != null)
                {
                    this._btnNotPermitted.Click += handler;
                }
            }
        }

        internal virtual SimpleButton btnPermitted
        {
            get
            {
                return this._btnPermitted;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnPermitted_Click);
                if (this._btnPermitted != null)
                {
                    this._btnPermitted.Click -= handler;
                }
                this._btnPermitted = value;
                if (this._btnPermitted != null)
                {
                    this._btnPermitted.Click += handler;
                }
            }
        }

        internal virtual GridColumn colClientAccessGUID1
        {
            get
            {
                return this._colClientAccessGUID1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colClientAccessGUID1 = value;
            }
        }

        internal virtual GridColumn colPrimaryPractitioner1
        {
            get
            {
                return this._colPrimaryPractitioner1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colPrimaryPractitioner1 = value;
            }
        }

        internal virtual RepositoryItemCheckEdit chkPrimary
        {
            get
            {
                return this._chkPrimary;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._chkPrimary = value;
            }
        }

        internal virtual GridColumn colConsultations1
        {
            get
            {
                return this._colConsultations1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colConsultations1 = value;
            }
        }

        internal virtual GridControl grdNotPermitted
        {
            get
            {
                return this._grdNotPermitted;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._grdNotPermitted = value;
            }
        }

        internal virtual GridView gvNotPermitted
        {
            get
            {
                return this._gvNotPermitted;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.gvNotPermitted_DoubleClick);
                if (this._gvNotPermitted != null)
                {
                    this._gvNotPermitted.DoubleClick -= handler;
                }
                this._gvNotPermitted = value;
                if (this._gvNotPermitted != null)
                {
                    this._gvNotPermitted.DoubleClick += handler;
                }
            }
        }

        internal virtual GridColumn colClientAccessGUID
        {
            get
            {
                return this._colClientAccessGUID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colClientAccessGUID = value;
            }
        }

        internal virtual GridColumn colUserID
        {
            get
            {
                return this._colUserID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colUserID = value;
            }
        }

        internal virtual GridColumn colPrimaryPractitioner
        {
            get
            {
                return this._colPrimaryPractitioner;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colPrimaryPractitioner = value;
            }
        }

        internal virtual GridColumn colConsultations
        {
            get
            {
                return this._colConsultations;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colConsultations = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem1
        {
            get
            {
                return this._LayoutControlItem1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem1 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem3
        {
            get
            {
                return this._LayoutControlItem3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem3 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem2
        {
            get
            {
                return this._LayoutControlItem2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem2 = value;
            }
        }

        internal virtual SimpleButton btnCancel
        {
            get
            {
                return this._btnCancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btnCancel_Click);
                if (this._btnCancel != null)
                {
                    this._btnCancel.Click -= handler;
                }
                this._btnCancel = value;
                if (this._btnCancel != null)
                {
                    this._btnCancel.Click += handler;
                }
            }
        }

        internal virtual SimpleButton btOK
        {
            get
            {
                return this._btOK;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btOK_Click);
                if (this._btOK != null)
                {
                    this._btOK.Click -= handler;
                }
                this._btOK = value;
                if (this._btOK != null)
                {
                    this._btOK.Click += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem4
        {
            get
            {
                return this._LayoutControlItem4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem4 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem5
        {
            get
            {
                return this._LayoutControlItem5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem5 = value;
            }
        }

        internal virtual EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return this._EmptySpaceItem1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._EmptySpaceItem1 = value;
            }
        }

        internal virtual GridColumn colHistory
        {
            get
            {
                return this._colHistory;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colHistory = value;
            }
        }

        internal virtual GridColumn colDemographics
        {
            get
            {
                return this._colDemographics;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colDemographics = value;
            }
        }

        internal virtual GridColumn colHistory1
        {
            get
            {
                return this._colHistory1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colHistory1 = value;
            }
        }

        internal virtual GridColumn colDemographics1
        {
            get
            {
                return this._colDemographics1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._colDemographics1 = value;
            }
        }

        internal virtual SplitterItem SplitterItem2
        {
            get
            {
                return this._SplitterItem2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._SplitterItem2 = value;
            }
        }

        public System.Guid ClientGUID
        {
            get
            {
                return this._ClientGUID;
            }
            set
            {
                this._ClientGUID = value;
            }
        }
    }
}
