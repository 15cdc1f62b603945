using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.XtraEditors.Controls;

namespace vellaLix.UI {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class RoleManagement : DevExpress.XtraEditors.XtraForm  {
        
        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private System.ComponentModel.IContainer components;

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject2 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject3 = new DevExpress.Utils.SerializableAppearanceObject();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.SimpleButton1 = new DevExpress.XtraEditors.SimpleButton();
            this.grdRoles = new DevExpress.XtraGrid.GridControl();
            this.XpCollection1 = new DevExpress.Xpo.XPCollection(this.components);
            this.Session1 = new DevExpress.Xpo.Session(this.components);
            this.gvRole = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colRoleID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colRole = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colIncludeInPractitionerList = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkIncludeInPractitionerList = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colCopy = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnCopy = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.colDelete = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnDelete = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.btnDeleteDisabled = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdRoles)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.XpCollection1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Session1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvRole)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkIncludeInPractitionerList)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCopy)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnDelete)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnDeleteDisabled)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            this.SuspendLayout();
            //
            //LayoutControl1
            //
            this.LayoutControl1.Controls.Add(this.SimpleButton1);
            this.LayoutControl1.Controls.Add(this.grdRoles);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(815, 395);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            //
            //SimpleButton1
            //
            this.SimpleButton1.Location = new System.Drawing.Point(12, 361);
            this.SimpleButton1.Name = "SimpleButton1";
            this.SimpleButton1.Size = new System.Drawing.Size(791, 22);
            this.SimpleButton1.StyleController = this.LayoutControl1;
            this.SimpleButton1.TabIndex = 5;
            this.SimpleButton1.Text = "Close";
            //
            //grdRoles
            //
            this.grdRoles.DataSource = this.XpCollection1;
            this.grdRoles.Location = new System.Drawing.Point(12, 12);
            this.grdRoles.MainView = this.gvRole;
            this.grdRoles.Name = "grdRoles";
            this.grdRoles.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.btnCopy,
            this.btnDelete,
            this.btnDeleteDisabled,
            this.chkIncludeInPractitionerList});
            this.grdRoles.ShowOnlyPredefinedDetails = true;
            this.grdRoles.Size = new System.Drawing.Size(791, 345);
            this.grdRoles.TabIndex = 4;
            this.grdRoles.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvRole});
            //
            //XpCollection1
            //
            this.XpCollection1.ObjectType = typeof(Data.Role);
            this.XpCollection1.Session = this.Session1;
            //
            //Session1
            //
            this.Session1.IsObjectModifiedOnNonPersistentPropertyChange = null;
            this.Session1.TrackPropertiesModifications = false;
            //
            //gvRole
            //
            this.gvRole.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colRoleID,
            this.colRole,
            this.colIncludeInPractitionerList,
            this.colCopy,
            this.colDelete});
            this.gvRole.GridControl = this.grdRoles;
            this.gvRole.Name = "gvRole";
            this.gvRole.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True;
            this.gvRole.OptionsCustomization.AllowColumnMoving = false;
            this.gvRole.OptionsCustomization.AllowGroup = false;
            this.gvRole.OptionsCustomization.AllowQuickHideColumns = false;
            this.gvRole.OptionsDetail.SmartDetailExpand = false;
            this.gvRole.OptionsView.EnableAppearanceEvenRow = true;
            this.gvRole.OptionsView.EnableAppearanceOddRow = true;
            this.gvRole.OptionsView.ShowDetailButtons = false;
            this.gvRole.OptionsView.ShowGroupPanel = false;
            //
            //colRoleID
            //
            this.colRoleID.FieldName = "RoleID";
            this.colRoleID.Name = "colRoleID";
            this.colRoleID.OptionsColumn.AllowEdit = false;
            this.colRoleID.Visible = true;
            this.colRoleID.VisibleIndex = 0;
            this.colRoleID.Width = 87;
            //
            //colRole
            //
            this.colRole.FieldName = "Role";
            this.colRole.Name = "colRole";
            this.colRole.OptionsColumn.AllowEdit = false;
            this.colRole.Visible = true;
            this.colRole.VisibleIndex = 1;
            this.colRole.Width = 305;
            //
            //colIncludeInPractitionerList
            //
            this.colIncludeInPractitionerList.Caption = "Include In Practitioner List";
            this.colIncludeInPractitionerList.ColumnEdit = this.chkIncludeInPractitionerList;
            this.colIncludeInPractitionerList.FieldName = "IncludeInPractitionerList";
            this.colIncludeInPractitionerList.Name = "colIncludeInPractitionerList";
            this.colIncludeInPractitionerList.Visible = true;
            this.colIncludeInPractitionerList.VisibleIndex = 2;
            this.colIncludeInPractitionerList.Width = 134;
            //
            //chkIncludeInPractitionerList
            //
            this.chkIncludeInPractitionerList.AutoHeight = false;
            this.chkIncludeInPractitionerList.Name = "chkIncludeInPractitionerList";
            //
            //colCopy
            //
            this.colCopy.ColumnEdit = this.btnCopy;
            this.colCopy.Name = "colCopy";
            this.colCopy.OptionsColumn.FixedWidth = true;
            this.colCopy.Visible = true;
            this.colCopy.VisibleIndex = 3;
            this.colCopy.Width = 80;
            //
            //btnCopy
            //
            this.btnCopy.AutoHeight = false;
            this.btnCopy.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Copy", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", null, null, true)});
            this.btnCopy.Name = "btnCopy";
            this.btnCopy.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            //
            //colDelete
            //
            this.colDelete.ColumnEdit = this.btnDelete;
            this.colDelete.Name = "colDelete";
            this.colDelete.OptionsColumn.FixedWidth = true;
            this.colDelete.Visible = true;
            this.colDelete.VisibleIndex = 4;
            this.colDelete.Width = 62;
            //
            //btnDelete
            //
            this.btnDelete.AutoHeight = false;
            this.btnDelete.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Delete", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", null, null, true)});
            this.btnDelete.Name = "btnDelete";
            this.btnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            //
            //btnDeleteDisabled
            //
            this.btnDeleteDisabled.AutoHeight = false;
            this.btnDeleteDisabled.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "N/A", -1, false, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", null, null, true)});
            this.btnDeleteDisabled.Name = "btnDeleteDisabled";
            this.btnDeleteDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            //
            //LayoutControlGroup1
            //
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem1,
            this.LayoutControlItem2});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(815, 395);
            this.LayoutControlGroup1.TextVisible = false;
            //
            //LayoutControlItem1
            //
            this.LayoutControlItem1.Control = this.grdRoles;
            this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(795, 349);
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            //
            //LayoutControlItem2
            //
            this.LayoutControlItem2.Control = this.SimpleButton1;
            this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 349);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(795, 26);
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            //
            //RoleManagement
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(815, 395);
            this.Controls.Add(this.LayoutControl1);
            this.Name = "RoleManagement";
            this.Text = "Role Management";
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.grdRoles)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.XpCollection1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Session1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvRole)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkIncludeInPractitionerList)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCopy)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnDelete)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnDeleteDisabled)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            this.ResumeLayout(false);
        }
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControl1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControl1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlGroup1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlGroup1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        
        internal virtual DevExpress.XtraEditors.SimpleButton SimpleButton1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _SimpleButton1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(this.SimpleButton1_Click);
                if (_SimpleButton1 != null) {
                    _SimpleButton1.Click -= handler;
                }
                _SimpleButton1 = value;
                if (_SimpleButton1 != null) {
                    _SimpleButton1.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _SimpleButton1;
        
        internal virtual DevExpress.XtraGrid.GridControl grdRoles {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _grdRoles; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _grdRoles = value; }
        }
        private DevExpress.XtraGrid.GridControl _grdRoles;
        
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvRole {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _gvRole; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventHandler handler = new DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventHandler(this.gvRole_CustomRowCellEdit);
                if (_gvRole != null) {
                    _gvRole.CustomRowCellEdit -= handler;
                }
                _gvRole = value;
                if (_gvRole != null) {
                    _gvRole.CustomRowCellEdit += handler;
                }
            }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _gvRole;
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem2; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem2 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        
        internal virtual DevExpress.Xpo.XPCollection XpCollection1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _XpCollection1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _XpCollection1 = value; }
        }
        private DevExpress.Xpo.XPCollection _XpCollection1;
        
        internal virtual DevExpress.Xpo.Session Session1 {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Session1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Session1 = value; }
        }
        private DevExpress.Xpo.Session _Session1;
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRoleID {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colRoleID; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colRoleID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colRoleID;
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRole {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colRole; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colRole = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colRole;
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCopy {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colCopy; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colCopy = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCopy;
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnCopy {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btnCopy; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(this.btnCopy_ButtonClick);
                if (_btnCopy != null) {
                    _btnCopy.ButtonClick -= handler;
                }
                _btnCopy = value;
                if (_btnCopy != null) {
                    _btnCopy.ButtonClick += handler;
                }
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnCopy;
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colDelete {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colDelete; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colDelete = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colDelete;
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnDelete {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btnDelete; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(this.btnDelete_ButtonClick);
                if (_btnDelete != null) {
                    _btnDelete.ButtonClick -= handler;
                }
                _btnDelete = value;
                if (_btnDelete != null) {
                    _btnDelete.ButtonClick += handler;
                }
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnDelete;
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnDeleteDisabled {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btnDeleteDisabled; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _btnDeleteDisabled = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnDeleteDisabled;
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colIncludeInPractitionerList {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colIncludeInPractitionerList; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colIncludeInPractitionerList = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colIncludeInPractitionerList;
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkIncludeInPractitionerList {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _chkIncludeInPractitionerList; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _chkIncludeInPractitionerList = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkIncludeInPractitionerList;
    }
}
