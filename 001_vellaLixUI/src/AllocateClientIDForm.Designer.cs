using DevExpress.Utils.Frames;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraLayout;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class AllocateClientIDForm : global::DevExpress.XtraEditors.XtraForm
    {
        private System.ComponentModel.IContainer components;
        private GridControl withEventsField_gcMain;
        private GridView withEventsField_gvMain;
        private SimpleButton withEventsField_sbApprove;
        private GridColumn withEventsField_colClientGUID;
        private GridColumn withEventsField_colName;
        private GridColumn withEventsField_colNewClientID;
        private GridColumn withEventsField_colIsProcessed;
        private LayoutControl withEventsField_LayoutControl1;
        private SimpleButton withEventsField_sbCancel;
        private LayoutControlGroup withEventsField_LayoutControlGroup1;
        private EmptySpaceItem withEventsField_EmptySpaceItem1;
        private LayoutControlItem withEventsField_LayoutControlItem3;
        private EmptySpaceItem withEventsField_EmptySpaceItem2;
        private LayoutControlItem withEventsField_LayoutControlItem1;
        private LayoutControlItem withEventsField_LayoutControlItem2;
        private NotePanel8_1 withEventsField_notePanel;
        private LayoutControlItem withEventsField_LayoutControlItem4;
        private EmptySpaceItem withEventsField_EmptySpaceItem3;
        private EmptySpaceItem withEventsField_EmptySpaceItem4;

        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            gcMain = new GridControl();
            gvMain = new GridView();
            colClientGUID = new GridColumn();
            colName = new GridColumn();
            colNewClientID = new GridColumn();
            colIsProcessed = new GridColumn();
            sbApprove = new SimpleButton();
            LayoutControl1 = new LayoutControl();
            notePanel = new NotePanel8_1();
            sbCancel = new SimpleButton();
            LayoutControlGroup1 = new LayoutControlGroup();
            EmptySpaceItem1 = new EmptySpaceItem();
            LayoutControlItem3 = new LayoutControlItem();
            EmptySpaceItem2 = new EmptySpaceItem();
            LayoutControlItem1 = new LayoutControlItem();
            LayoutControlItem2 = new LayoutControlItem();
            LayoutControlItem4 = new LayoutControlItem();
            EmptySpaceItem3 = new EmptySpaceItem();
            EmptySpaceItem4 = new EmptySpaceItem();
            ((ISupportInitialize)gcMain).BeginInit();
            ((ISupportInitialize)gvMain).BeginInit();
            ((ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((ISupportInitialize)LayoutControlItem3).BeginInit();
            ((ISupportInitialize)EmptySpaceItem2).BeginInit();
            ((ISupportInitialize)LayoutControlItem1).BeginInit();
            ((ISupportInitialize)LayoutControlItem2).BeginInit();
            ((ISupportInitialize)LayoutControlItem4).BeginInit();
            ((ISupportInitialize)EmptySpaceItem3).BeginInit();
            ((ISupportInitialize)EmptySpaceItem4).BeginInit();
            SuspendLayout();
            // 
            // gcMain
            // 
            gcMain.Location = new Point(12, 76);
            gcMain.MainView = gvMain;
            gcMain.Name = "gcMain";
            gcMain.Size = new Size(542, 354);
            gcMain.TabIndex = 0;
            gcMain.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { gvMain });
            // 
            // gvMain
            // 
            gvMain.Columns.AddRange(new GridColumn[] { colClientGUID, colName, colNewClientID, colIsProcessed });
            gvMain.GridControl = gcMain;
            gvMain.Name = "gvMain";
            gvMain.OptionsBehavior.Editable = false;
            gvMain.OptionsView.EnableAppearanceEvenRow = true;
            gvMain.OptionsView.ShowGroupPanel = false;
            // 
            // colClientGUID
            // 
            colClientGUID.AppearanceHeader.Font = new Font("Tahoma", 8.25f, FontStyle.Bold);
            colClientGUID.AppearanceHeader.Options.UseFont = true;
            colClientGUID.AppearanceHeader.Options.UseTextOptions = true;
            colClientGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colClientGUID.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.None;
            colClientGUID.Caption = "GUID";
            colClientGUID.FieldName = "ClientGUID";
            colClientGUID.Name = "colClientGUID";
            colClientGUID.Width = 83;
            // 
            // colName
            // 
            colName.AppearanceHeader.Font = new Font("Tahoma", 8.25f, FontStyle.Bold);
            colName.AppearanceHeader.Options.UseFont = true;
            colName.AppearanceHeader.Options.UseTextOptions = true;
            colName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colName.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.None;
            colName.Caption = "Name";
            colName.FieldName = "Name";
            colName.Name = "colName";
            colName.Visible = true;
            colName.VisibleIndex = 0;
            colName.Width = 230;
            // 
            // colNewClientID
            // 
            colNewClientID.AppearanceCell.Options.UseTextOptions = true;
            colNewClientID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colNewClientID.AppearanceHeader.Font = new Font("Tahoma", 8.25f, FontStyle.Bold);
            colNewClientID.AppearanceHeader.Options.UseFont = true;
            colNewClientID.AppearanceHeader.Options.UseTextOptions = true;
            colNewClientID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colNewClientID.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.None;
            colNewClientID.Caption = "New ID";
            colNewClientID.FieldName = "NewClientID";
            colNewClientID.MaxWidth = 120;
            colNewClientID.MinWidth = 100;
            colNewClientID.Name = "colNewClientID";
            colNewClientID.Visible = true;
            colNewClientID.VisibleIndex = 1;
            colNewClientID.Width = 120;
            // 
            // colIsProcessed
            // 
            colIsProcessed.AppearanceCell.Options.UseTextOptions = true;
            colIsProcessed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colIsProcessed.AppearanceHeader.Font = new Font("Tahoma", 8.25f, FontStyle.Bold);
            colIsProcessed.AppearanceHeader.Options.UseFont = true;
            colIsProcessed.AppearanceHeader.Options.UseTextOptions = true;
            colIsProcessed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            colIsProcessed.AppearanceHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.None;
            colIsProcessed.Caption = "Processed";
            colIsProcessed.FieldName = "IsProcessed";
            colIsProcessed.MaxWidth = 80;
            colIsProcessed.MinWidth = 80;
            colIsProcessed.Name = "colIsProcessed";
            colIsProcessed.Width = 80;
            // 
            // sbApprove
            // 
            sbApprove.DialogResult = DialogResult.OK;
            sbApprove.Image = global::vellaLix.UI.My.Resources.Resources.next_24;
            sbApprove.ImageLocation = ImageLocation.MiddleRight;
            sbApprove.Location = new Point(320, 444);
            sbApprove.Name = "sbApprove";
            sbApprove.Size = new Size(131, 30);
            sbApprove.StyleController = LayoutControl1;
            sbApprove.TabIndex = 4;
            sbApprove.Text = "Approve";
            // 
            // LayoutControl1
            // 
            LayoutControl1.AllowCustomization = false;
            LayoutControl1.Controls.Add(notePanel);
            LayoutControl1.Controls.Add(gcMain);
            LayoutControl1.Controls.Add(sbApprove);
            LayoutControl1.Controls.Add(sbCancel);
            LayoutControl1.Dock = DockStyle.Fill;
            LayoutControl1.Location = new Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new Size(566, 486);
            LayoutControl1.TabIndex = 1;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // notePanel
            // 
            notePanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default;
            notePanel.Location = new Point(12, 12);
            notePanel.MaxRows = 10;
            notePanel.Name = "notePanel";
            notePanel.Size = new Size(542, 50);
            notePanel.TabIndex = 18;
            notePanel.TabStop = false;
            // 
            // sbCancel
            // 
            sbCancel.DialogResult = DialogResult.Cancel;
            sbCancel.Location = new Point(465, 444);
            sbCancel.Name = "sbCancel";
            sbCancel.Size = new Size(89, 30);
            sbCancel.StyleController = LayoutControl1;
            sbCancel.TabIndex = 5;
            sbCancel.Text = "Cancel";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new BaseLayoutItem[] { EmptySpaceItem1, LayoutControlItem3, EmptySpaceItem2, LayoutControlItem1, LayoutControlItem2, LayoutControlItem4, EmptySpaceItem3, EmptySpaceItem4 });
            LayoutControlGroup1.Location = new Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new Size(566, 486);
            LayoutControlGroup1.Text = "LayoutControlGroup1";
            LayoutControlGroup1.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new Point(0, 432);
            EmptySpaceItem1.MaxSize = new Size(0, 34);
            EmptySpaceItem1.MinSize = new Size(10, 34);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new Size(308, 34);
            EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem1.Text = "EmptySpaceItem1";
            EmptySpaceItem1.TextSize = new Size(0, 0);
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = sbCancel;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new Point(453, 432);
            LayoutControlItem3.MinSize = new Size(47, 26);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new Size(93, 34);
            LayoutControlItem3.SizeConstraintsType = SizeConstraintsType.Custom;
            LayoutControlItem3.Text = "LayoutControlItem3";
            LayoutControlItem3.TextSize = new Size(0, 0);
            LayoutControlItem3.TextToControlDistance = 0;
            LayoutControlItem3.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new Point(443, 432);
            EmptySpaceItem2.MaxSize = new Size(10, 0);
            EmptySpaceItem2.MinSize = new Size(10, 10);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new Size(10, 34);
            EmptySpaceItem2.SizeConstraintsType = SizeConstraintsType.Custom;
            EmptySpaceItem2.Text = "EmptySpaceItem2";
            EmptySpaceItem2.TextSize = new Size(0, 0);
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = gcMain;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.Location = new Point(0, 64);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new Size(546, 358);
            LayoutControlItem1.Text = "LayoutControlItem1";
            LayoutControlItem1.TextSize = new Size(0, 0);
            LayoutControlItem1.TextToControlDistance = 0;
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = sbApprove;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new Point(308, 432);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new Size(135, 34);
            LayoutControlItem2.Text = "LayoutControlItem2";
            LayoutControlItem2.TextSize = new Size(0, 0);
            LayoutControlItem2.TextToControlDistance = 0;
            LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = notePanel;
            LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            LayoutControlItem4.Location = new Point(0, 0);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new Size(546, 54);
            LayoutControlItem4.Text = "LayoutControlItem4";
            LayoutControlItem4.TextSize = new Size(0, 0);
            LayoutControlItem4.TextToControlDistance = 0;
            LayoutControlItem4.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            EmptySpaceItem3.AllowHotTrack = false;
            EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            EmptySpaceItem3.Location = new Point(0, 54);
            EmptySpaceItem3.MaxSize = new Size(0, 10);
            EmptySpaceItem3.MinSize = new Size(10, 10);
            EmptySpaceItem3.Name = "EmptySpaceItem3";
            EmptySpaceItem3.Size = new Size(546, 10);
            EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem3.Text = "EmptySpaceItem3";
            EmptySpaceItem3.TextSize = new Size(0, 0);
            // 
            // EmptySpaceItem4
            // 
            EmptySpaceItem4.AllowHotTrack = false;
            EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            EmptySpaceItem4.Location = new Point(0, 422);
            EmptySpaceItem4.MaxSize = new Size(0, 10);
            EmptySpaceItem4.MinSize = new Size(10, 10);
            EmptySpaceItem4.Name = "EmptySpaceItem4";
            EmptySpaceItem4.Size = new Size(546, 10);
            EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem4.Text = "EmptySpaceItem4";
            EmptySpaceItem4.TextSize = new Size(0, 0);
            // 
            // AllocateClientIDForm
            // 
            AutoScaleDimensions = new SizeF(6f, 13f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(566, 486);
            Controls.Add(LayoutControl1);
            Name = "AllocateClientForm";
            StartPosition = FormStartPosition.CenterParent;
            Text = "Client ID Allocation Preview";
            ((ISupportInitialize)gcMain).EndInit();
            ((ISupportInitialize)gvMain).EndInit();
            ((ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((ISupportInitialize)LayoutControlGroup1).EndInit();
            ((ISupportInitialize)EmptySpaceItem1).EndInit();
            ((ISupportInitialize)LayoutControlItem3).EndInit();
            ((ISupportInitialize)EmptySpaceItem2).EndInit();
            ((ISupportInitialize)LayoutControlItem1).EndInit();
            ((ISupportInitialize)LayoutControlItem2).EndInit();
            ((ISupportInitialize)LayoutControlItem4).EndInit();
            ((ISupportInitialize)EmptySpaceItem3).EndInit();
            ((ISupportInitialize)EmptySpaceItem4).EndInit();
            ResumeLayout(false);
        }

        internal virtual GridControl gcMain
        {
            get
            {
                return withEventsField_gcMain;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_gcMain = value;
            }
        }

        internal virtual GridView gvMain
        {
            get
            {
                return withEventsField_gvMain;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_gvMain = value;
            }
        }

        internal virtual SimpleButton sbApprove
        {
            get
            {
                return withEventsField_sbApprove;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (withEventsField_sbApprove != null)
                {
                    withEventsField_sbApprove.Click -= sbApprove_Click;
                }

                withEventsField_sbApprove = value;
                if (withEventsField_sbApprove != null)
                {
                    withEventsField_sbApprove.Click += sbApprove_Click;
                }
            }
        }

        internal virtual GridColumn colClientGUID
        {
            get
            {
                return withEventsField_colClientGUID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colClientGUID = value;
            }
        }

        internal virtual GridColumn colName
        {
            get
            {
                return withEventsField_colName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colName = value;
            }
        }

        internal virtual GridColumn colNewClientID
        {
            get
            {
                return withEventsField_colNewClientID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colNewClientID = value;
            }
        }

        internal virtual GridColumn colIsProcessed
        {
            get
            {
                return withEventsField_colIsProcessed;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colIsProcessed = value;
            }
        }

        internal virtual LayoutControl LayoutControl1
        {
            get
            {
                return withEventsField_LayoutControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControl1 = value;
            }
        }

        internal virtual SimpleButton sbCancel
        {
            get
            {
                return withEventsField_sbCancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_sbCancel = value;
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return withEventsField_LayoutControlGroup1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlGroup1 = value;
            }
        }

        internal virtual EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return withEventsField_EmptySpaceItem1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem1 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem3
        {
            get
            {
                return withEventsField_LayoutControlItem3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem3 = value;
            }
        }

        internal virtual EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return withEventsField_EmptySpaceItem2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem2 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem1
        {
            get
            {
                return withEventsField_LayoutControlItem1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem1 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem2
        {
            get
            {
                return withEventsField_LayoutControlItem2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem2 = value;
            }
        }

        internal virtual NotePanel8_1 notePanel
        {
            get
            {
                return withEventsField_notePanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_notePanel = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem4
        {
            get
            {
                return withEventsField_LayoutControlItem4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem4 = value;
            }
        }

        internal virtual EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return withEventsField_EmptySpaceItem3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem3 = value;
            }
        }

        internal virtual EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return withEventsField_EmptySpaceItem4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem4 = value;
            }
        }
    }
}
