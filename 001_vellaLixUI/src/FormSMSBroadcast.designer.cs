#pragma warning disable
namespace vellaLix.UI {
    
    /// <summary>FormSMSBroadcast class.</summary>
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormSMSBroadcast : global::DevExpress.XtraEditors.XtraForm, ISMSMultiple {
        /// <summary>required designer variable.</summary>
        private System.ComponentModel.IContainer components;

        /// <summary>Clean up any resources being used.</summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>NOTE: The following procedure is required by the Windows Form Designer. It can be modified using the Windows Form Designer.  Do not modify it using the code editor.</summary>
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.sbStartBroadcast = new DevExpress.XtraEditors.SimpleButton();
            this.gcRecipients = new DevExpress.XtraGrid.GridControl();
            this.gvRecipients = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colClientSegmentGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.gcolIsSelectedLeft = new DevExpress.XtraGrid.Columns.GridColumn();
            this.RepositoryItemCheckEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colClientSegment = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoSegmentLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colSegmentClient = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colMobileNumber = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colRemarks = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoRemarksME = new DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit();
            this.meMessage = new DevExpress.XtraEditors.MemoEdit();
            this.PictureEdit1 = new DevExpress.XtraEditors.PictureEdit();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.SimpleSeparator1 = new DevExpress.XtraLayout.SimpleSeparator();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.esiBroadcastDetails = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.SplitterItem1 = new DevExpress.XtraLayout.SplitterItem();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gcRecipients)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvRecipients)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemCheckEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.repoSegmentLUE)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.repoRemarksME)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.meMessage.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PictureEdit1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.SimpleSeparator1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.esiBroadcastDetails)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.SplitterItem1)).BeginInit();
            this.SuspendLayout();
            // 
            // btnClose
            // 
            this.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnClose.Image = global::vellaLix.UI.My.Resources.Resources.close_16;
            this.btnClose.Location = new System.Drawing.Point(596, 499);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(165, 38);
            this.btnClose.StyleController = this.LayoutControl1;
            this.btnClose.TabIndex = 0;
            this.btnClose.Text = "Cancel";
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.sbStartBroadcast);
            this.LayoutControl1.Controls.Add(this.gcRecipients);
            this.LayoutControl1.Controls.Add(this.meMessage);
            this.LayoutControl1.Controls.Add(this.PictureEdit1);
            this.LayoutControl1.Controls.Add(this.LabelControl1);
            this.LayoutControl1.Controls.Add(this.btnClose);
            this.LayoutControl1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.HiddenItems.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] {
                        this.LayoutControlItem2});
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new global::System.Drawing.Rectangle(857, 417, 250, 350);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(773, 549);
            this.LayoutControl1.TabIndex = 1;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // sbStartBroadcast
            // 
            this.sbStartBroadcast.Appearance.Options.UseTextOptions = true;
            this.sbStartBroadcast.Appearance.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            this.sbStartBroadcast.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.sbStartBroadcast.Image = global::vellaLix.UI.My.Resources.Resources.next_32;
            this.sbStartBroadcast.Location = new System.Drawing.Point(378, 499);
            this.sbStartBroadcast.Name = "sbStartBroadcast";
            this.sbStartBroadcast.Size = new System.Drawing.Size(204, 38);
            this.sbStartBroadcast.StyleController = this.LayoutControl1;
            this.sbStartBroadcast.TabIndex = 10;
            this.sbStartBroadcast.Text = "Start Sending";
            // 
            // gcRecipients
            // 
            this.gcRecipients.Location = new System.Drawing.Point(320, 99);
            this.gcRecipients.MainView = this.gvRecipients;
            this.gcRecipients.Name = "gcRecipients";
            this.gcRecipients.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.repoSegmentLUE,
            this.RepositoryItemCheckEdit1,
            this.repoRemarksME});
            this.gcRecipients.ShowOnlyPredefinedDetails = true;
            this.gcRecipients.Size = new System.Drawing.Size(429, 374);
            this.gcRecipients.TabIndex = 2;
            this.gcRecipients.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvRecipients});
            // 
            // gvRecipients
            // 
            this.gvRecipients.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colClientSegmentGUID,
            this.gcolIsSelectedLeft,
            this.colClientSegment,
            this.colSegmentClient,
            this.colMobileNumber,
            this.colRemarks});
            this.gvRecipients.GridControl = this.gcRecipients;
            this.gvRecipients.Name = "gvRecipients";
            this.gvRecipients.OptionsView.EnableAppearanceEvenRow = true;
            this.gvRecipients.OptionsView.EnableAppearanceOddRow = true;
            this.gvRecipients.OptionsView.ShowIndicator = false;
            // 
            // colClientSegmentGUID
            // 
            this.colClientSegmentGUID.AppearanceHeader.Options.UseTextOptions = true;
            this.colClientSegmentGUID.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            this.colClientSegmentGUID.Caption = "ClientSegmentGUID";
            this.colClientSegmentGUID.FieldName = "ClientSegmentGUID";
            this.colClientSegmentGUID.Name = "colClientSegmentGUID";
            // 
            // gcolIsSelectedLeft
            // 
            this.gcolIsSelectedLeft.AppearanceHeader.Options.UseImage = true;
            this.gcolIsSelectedLeft.AppearanceHeader.Options.UseTextOptions = true;
            this.gcolIsSelectedLeft.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            this.gcolIsSelectedLeft.Caption = " Valid";
            this.gcolIsSelectedLeft.ColumnEdit = this.RepositoryItemCheckEdit1;
            this.gcolIsSelectedLeft.FieldName = "IsSelected";
            this.gcolIsSelectedLeft.ImageAlignment = global::System.Drawing.StringAlignment.Center;
            this.gcolIsSelectedLeft.MaxWidth = 50;
            this.gcolIsSelectedLeft.MinWidth = 50;
            this.gcolIsSelectedLeft.Name = "gcolIsSelectedLeft";
            this.gcolIsSelectedLeft.Visible = true;
            this.gcolIsSelectedLeft.VisibleIndex = 0;
            this.gcolIsSelectedLeft.Width = 50;
            // 
            // RepositoryItemCheckEdit1
            // 
            this.RepositoryItemCheckEdit1.AutoHeight = false;
            this.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1";
            // 
            // colClientSegment
            // 
            this.colClientSegment.Caption = "Segment Name";
            this.colClientSegment.ColumnEdit = this.repoSegmentLUE;
            this.colClientSegment.FieldName = "Segment!";
            this.colClientSegment.Name = "colClientSegment";
            this.colClientSegment.OptionsColumn.AllowGroup = global::DevExpress.Utils.DefaultBoolean.True;
            this.colClientSegment.Width = 290;
            // 
            // repoSegmentLUE
            // 
            this.repoSegmentLUE.AutoHeight = false;
            this.repoSegmentLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.repoSegmentLUE.Name = "repoSegmentLUE";
            // 
            // colSegmentClient
            // 
            this.colSegmentClient.Caption = "Client Name";
            this.colSegmentClient.FieldName = "Client.ClientFirstLastName";
            this.colSegmentClient.MinWidth = 200;
            this.colSegmentClient.Name = "colSegmentClient";
            this.colSegmentClient.Visible = true;
            this.colSegmentClient.VisibleIndex = 1;
            this.colSegmentClient.Width = 200;
            // 
            // colMobileNumber
            // 
            this.colMobileNumber.AppearanceCell.Options.UseTextOptions = true;
            this.colMobileNumber.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            this.colMobileNumber.AppearanceCell.TextOptions.WordWrap = global::DevExpress.Utils.WordWrap.NoWrap;
            this.colMobileNumber.AppearanceHeader.Options.UseTextOptions = true;
            this.colMobileNumber.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            this.colMobileNumber.Caption = "Mobile #";
            this.colMobileNumber.FieldName = "ClientObject.MobilePhoneNumbers";
            this.colMobileNumber.MinWidth = 100;
            this.colMobileNumber.Name = "colMobileNumber";
            this.colMobileNumber.Visible = true;
            this.colMobileNumber.VisibleIndex = 2;
            this.colMobileNumber.Width = 100;
            // 
            // colRemarks
            // 
            this.colRemarks.AppearanceHeader.Options.UseTextOptions = true;
            this.colRemarks.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            this.colRemarks.Caption = "Remarks";
            this.colRemarks.ColumnEdit = this.repoRemarksME;
            this.colRemarks.FieldName = "Remarks";
            this.colRemarks.MinWidth = 400;
            this.colRemarks.Name = "colRemarks";
            this.colRemarks.Visible = true;
            this.colRemarks.VisibleIndex = 3;
            this.colRemarks.Width = 462;
            // 
            // repoRemarksME
            // 
            this.repoRemarksME.Name = "repoRemarksME";
            // 
            // meMessage
            // 
            this.meMessage.Location = new System.Drawing.Point(24, 189);
            this.meMessage.Name = "meMessage";
            this.meMessage.Properties.NullValuePrompt = "Type your message here...";
            this.meMessage.Properties.NullValuePromptShowForEmptyValue = true;
            this.meMessage.Size = new System.Drawing.Size(263, 284);
            this.meMessage.StyleController = this.LayoutControl1;
            this.meMessage.TabIndex = 9;
            // 
            // PictureEdit1
            // 
            this.PictureEdit1.EditValue = global::vellaLix.UI.My.Resources.Resources.mail_next_24;
            this.PictureEdit1.Location = new System.Drawing.Point(713, 12);
            this.PictureEdit1.Name = "PictureEdit1";
            this.PictureEdit1.Size = new System.Drawing.Size(48, 40);
            this.PictureEdit1.StyleController = this.LayoutControl1;
            this.PictureEdit1.TabIndex = 8;
            // 
            // LabelControl1
            // 
            this.LabelControl1.Appearance.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.LabelControl1.Location = new System.Drawing.Point(12, 12);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(221, 40);
            this.LabelControl1.StyleController = this.LayoutControl1;
            this.LabelControl1.TabIndex = 6;
            this.LabelControl1.Text = "Send Message to Clients";
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(834, 547);
            this.LayoutControlItem2.Text = "LayoutControlItem2";
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(50, 20);
            this.LayoutControlItem2.TextToControlDistance = 5;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = global::DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] {
                        this.LayoutControlItem4,
                        this.LayoutControlItem6,
                        this.EmptySpaceItem5,
                        this.LayoutControlItem1,
                        this.LayoutControlGroup2,
                        this.LayoutControlGroup3,
                        this.EmptySpaceItem3,
                        this.SimpleSeparator1,
                        this.LayoutControlItem7,
                        this.EmptySpaceItem2,
                        this.EmptySpaceItem1,
                        this.LayoutControlGroup4,
                        this.EmptySpaceItem6,
                        this.SplitterItem1});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(773, 549);
            this.LayoutControlGroup1.Text = "Root";
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.LabelControl1;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem4.MinSize = new System.Drawing.Size(207, 27);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(225, 44);
            this.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem4.Text = "LayoutControlItem4";
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextToControlDistance = 0;
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.PictureEdit1;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(701, 0);
            this.LayoutControlItem6.MaxSize = new System.Drawing.Size(52, 44);
            this.LayoutControlItem6.MinSize = new System.Drawing.Size(52, 44);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(52, 44);
            this.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem6.Text = "LayoutControlItem6";
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextToControlDistance = 0;
            this.LayoutControlItem6.TextVisible = false;
            // 
            // EmptySpaceItem5
            // 
            this.EmptySpaceItem5.AllowHotTrack = false;
            this.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5";
            this.EmptySpaceItem5.Location = new System.Drawing.Point(225, 0);
            this.EmptySpaceItem5.Name = "EmptySpaceItem5";
            this.EmptySpaceItem5.Size = new System.Drawing.Size(476, 44);
            this.EmptySpaceItem5.Text = "EmptySpaceItem5";
            this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.btnClose;
            this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            this.LayoutControlItem1.Location = new System.Drawing.Point(584, 487);
            this.LayoutControlItem1.MinSize = new System.Drawing.Size(60, 26);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(169, 42);
            this.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem1.Text = "LayoutControlItem1";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextToControlDistance = 0;
            this.LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.CustomizationFormText = "Message";
            this.LayoutControlGroup2.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] {
                        this.LayoutControlItem3});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 146);
            this.LayoutControlGroup2.Name = "LayoutControlGroup2";
            this.LayoutControlGroup2.Size = new System.Drawing.Size(291, 331);
            this.LayoutControlGroup2.Text = "Message";
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.meMessage;
            this.LayoutControlItem3.CustomizationFormText = "Message Editor";
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(267, 288);
            this.LayoutControlItem3.Text = "Message Editor";
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextToControlDistance = 0;
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlGroup3
            // 
            this.LayoutControlGroup3.CustomizationFormText = "Recipients";
            this.LayoutControlGroup3.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] {
                        this.LayoutControlItem5});
            this.LayoutControlGroup3.Location = new System.Drawing.Point(296, 56);
            this.LayoutControlGroup3.Name = "LayoutControlGroup3";
            this.LayoutControlGroup3.Size = new System.Drawing.Size(457, 421);
            this.LayoutControlGroup3.Text = "Recipients";
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.gcRecipients;
            this.LayoutControlItem5.CustomizationFormText = "Recipients";
            this.LayoutControlItem5.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(433, 378);
            this.LayoutControlItem5.Text = "Recipients";
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextToControlDistance = 0;
            this.LayoutControlItem5.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 46);
            this.EmptySpaceItem3.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem3.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(753, 10);
            this.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem3.Text = "EmptySpaceItem3";
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // SimpleSeparator1
            // 
            this.SimpleSeparator1.AllowHotTrack = false;
            this.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1";
            this.SimpleSeparator1.Location = new System.Drawing.Point(0, 44);
            this.SimpleSeparator1.Name = "SimpleSeparator1";
            this.SimpleSeparator1.Size = new System.Drawing.Size(753, 2);
            this.SimpleSeparator1.Text = "SimpleSeparator1";
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.sbStartBroadcast;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(366, 487);
            this.LayoutControlItem7.MaxSize = new System.Drawing.Size(208, 42);
            this.LayoutControlItem7.MinSize = new System.Drawing.Size(208, 42);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(208, 42);
            this.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem7.Text = "LayoutControlItem7";
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextToControlDistance = 0;
            this.LayoutControlItem7.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 487);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(366, 42);
            this.EmptySpaceItem2.Text = "EmptySpaceItem2";
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            this.EmptySpaceItem1.Location = new System.Drawing.Point(574, 487);
            this.EmptySpaceItem1.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem1.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(10, 42);
            this.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem1.Text = "EmptySpaceItem1";
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup4
            // 
            this.LayoutControlGroup4.CustomizationFormText = "Broadcast Details";
            this.LayoutControlGroup4.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] {
                        this.esiBroadcastDetails});
            this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 56);
            this.LayoutControlGroup4.Name = "LayoutControlGroup4";
            this.LayoutControlGroup4.Size = new System.Drawing.Size(291, 90);
            this.LayoutControlGroup4.Text = "Broadcast Details";
            // 
            // esiBroadcastDetails
            // 
            this.esiBroadcastDetails.AllowHotTrack = false;
            this.esiBroadcastDetails.AllowHtmlStringInCaption = true;
            this.esiBroadcastDetails.AppearanceItemCaption.BackColor = global::System.Drawing.Color.FromArgb(255, 255, 192);
            this.esiBroadcastDetails.AppearanceItemCaption.ForeColor = global::System.Drawing.Color.DodgerBlue;
            this.esiBroadcastDetails.AppearanceItemCaption.Options.UseBackColor = true;
            this.esiBroadcastDetails.AppearanceItemCaption.Options.UseForeColor = true;
            this.esiBroadcastDetails.CustomizationFormText = "This message will be sent to <b><u><size=14>{0}</b></u></size> recipients.";
            this.esiBroadcastDetails.Image = global::vellaLix.UI.My.Resources.Resources.information;
            this.esiBroadcastDetails.Location = new System.Drawing.Point(0, 0);
            this.esiBroadcastDetails.MaxSize = new System.Drawing.Size(0, 47);
            this.esiBroadcastDetails.MinSize = new System.Drawing.Size(104, 47);
            this.esiBroadcastDetails.Name = "esiBroadcastDetails";
            this.esiBroadcastDetails.Padding = new DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0);
            this.esiBroadcastDetails.Size = new System.Drawing.Size(267, 47);
            this.esiBroadcastDetails.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.esiBroadcastDetails.Text = "This message will be sent to <b><u><size=14>{0}</b></u></size> recipients.";
            this.esiBroadcastDetails.TextSize = new System.Drawing.Size(0, 0);
            this.esiBroadcastDetails.TextVisible = true;
            // 
            // EmptySpaceItem6
            // 
            this.EmptySpaceItem6.AllowHotTrack = false;
            this.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6";
            this.EmptySpaceItem6.Location = new System.Drawing.Point(0, 477);
            this.EmptySpaceItem6.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem6.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem6.Name = "EmptySpaceItem6";
            this.EmptySpaceItem6.Size = new System.Drawing.Size(753, 10);
            this.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem6.Text = "EmptySpaceItem6";
            this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
            // 
            // SplitterItem1
            // 
            this.SplitterItem1.AllowHotTrack = true;
            this.SplitterItem1.CustomizationFormText = "SplitterItem1";
            this.SplitterItem1.Location = new System.Drawing.Point(291, 56);
            this.SplitterItem1.Name = "SplitterItem1";
            this.SplitterItem1.Size = new System.Drawing.Size(5, 421);
            // 
            // FormSMSBroadcast
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnClose;
            this.ClientSize = new System.Drawing.Size(773, 549);
            this.Controls.Add(this.LayoutControl1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "FormSMSBroadcast";
            this.StartPosition = global::System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "SMS Broadcast";
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gcRecipients)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvRecipients)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemCheckEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.repoSegmentLUE)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.repoRemarksME)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.meMessage.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PictureEdit1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.SimpleSeparator1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.esiBroadcastDetails)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.SplitterItem1)).EndInit();
            this.ResumeLayout(false);
        }

        private global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _ddInvoiceID;
        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddInvoiceID {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._ddInvoiceID;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._ddInvoiceID = value;
            }
        }

        private global::DevExpress.XtraEditors.SimpleButton _btnClose;
        internal virtual global::DevExpress.XtraEditors.SimpleButton btnClose {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._btnClose;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._btnClose = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        internal virtual global::DevExpress.XtraLayout.LayoutControl LayoutControl1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControl1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControl1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlGroup1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlGroup1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem2;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem2 = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem3;
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._EmptySpaceItem3;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._EmptySpaceItem3 = value;
            }
        }

        private global::DevExpress.XtraLayout.SimpleSeparator _SimpleSeparator1;
        internal virtual global::DevExpress.XtraLayout.SimpleSeparator SimpleSeparator1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._SimpleSeparator1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._SimpleSeparator1 = value;
            }
        }

        private global::DevExpress.XtraEditors.PictureEdit _PictureEdit1;
        internal virtual global::DevExpress.XtraEditors.PictureEdit PictureEdit1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._PictureEdit1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._PictureEdit1 = value;
            }
        }

        private global::DevExpress.XtraEditors.LabelControl _LabelControl1;
        internal virtual global::DevExpress.XtraEditors.LabelControl LabelControl1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LabelControl1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LabelControl1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem4;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem4 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem6;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem6 = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem5;
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._EmptySpaceItem5;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._EmptySpaceItem5 = value;
            }
        }

        private global::DevExpress.XtraEditors.MemoEdit _meMessage;
        internal virtual global::DevExpress.XtraEditors.MemoEdit meMessage {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._meMessage;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._meMessage = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlGroup2;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlGroup2 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem3;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem3 = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._EmptySpaceItem2;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._EmptySpaceItem2 = value;
            }
        }

        private global::DevExpress.XtraGrid.GridControl _gcRecipients;
        internal virtual global::DevExpress.XtraGrid.GridControl gcRecipients {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._gcRecipients;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._gcRecipients = value;
            }
        }

        private global::DevExpress.XtraGrid.Views.Grid.GridView _gvRecipients;
        internal virtual global::DevExpress.XtraGrid.Views.Grid.GridView gvRecipients {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._gvRecipients;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler eventHandler = this.gvRecipients_DataSourceChanged;
                if ((this._gvRecipients != null)) {
                    this._gvRecipients.DataSourceChanged -= eventHandler;
                }
                this._gvRecipients = value;
                if ((this._gvRecipients != null)) {
                    this._gvRecipients.DataSourceChanged += eventHandler;
                }
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colClientSegmentGUID;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colClientSegmentGUID {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._colClientSegmentGUID;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._colClientSegmentGUID = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _gcolIsSelectedLeft;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn gcolIsSelectedLeft {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._gcolIsSelectedLeft;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._gcolIsSelectedLeft = value;
            }
        }

        private global::DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _RepositoryItemCheckEdit1;
        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit RepositoryItemCheckEdit1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._RepositoryItemCheckEdit1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._RepositoryItemCheckEdit1 = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colClientSegment;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colClientSegment {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._colClientSegment;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._colClientSegment = value;
            }
        }

        private global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _repoSegmentLUE;
        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentLUE {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._repoSegmentLUE;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._repoSegmentLUE = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colSegmentClient;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colSegmentClient {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._colSegmentClient;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._colSegmentClient = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup3;
        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlGroup3;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlGroup3 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem5;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem5 = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colMobileNumber;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colMobileNumber {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._colMobileNumber;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._colMobileNumber = value;
            }
        }

        private global::DevExpress.XtraEditors.SimpleButton _sbStartBroadcast;
        internal virtual global::DevExpress.XtraEditors.SimpleButton sbStartBroadcast {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._sbStartBroadcast;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler eventHandler = this.sbStartBroadcast_Click;
                if ((this._sbStartBroadcast != null)) {
                    this._sbStartBroadcast.Click -= eventHandler;
                }
                this._sbStartBroadcast = value;
                if ((this._sbStartBroadcast != null)) {
                    this._sbStartBroadcast.Click += eventHandler;
                }
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlItem7;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlItem7 = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colRemarks;
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colRemarks {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._colRemarks;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._colRemarks = value;
            }
        }

        private global::DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit _repoRemarksME;
        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit repoRemarksME {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._repoRemarksME;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._repoRemarksME = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._EmptySpaceItem1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._EmptySpaceItem1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup4;
        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._LayoutControlGroup4;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._LayoutControlGroup4 = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _esiBroadcastDetails;
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem esiBroadcastDetails {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._esiBroadcastDetails;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._esiBroadcastDetails = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem6;
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._EmptySpaceItem6;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._EmptySpaceItem6 = value;
            }
        }

        private global::DevExpress.XtraLayout.SplitterItem _SplitterItem1;
        internal virtual global::DevExpress.XtraLayout.SplitterItem SplitterItem1 {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get {
                return this._SplitterItem1;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._SplitterItem1 = value;
            }
        }
    }
}

#pragma warning restore
