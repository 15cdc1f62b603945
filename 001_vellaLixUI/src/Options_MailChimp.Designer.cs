#pragma warning disable 1591

namespace vellaLix.UI
{
    partial class Options_MailChimp
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            txtAPIKey = new System.Windows.Forms.TextBox();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            grpGoogleCalSync = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            lnklistID = new DevExpress.XtraEditors.HyperLinkEdit();
            LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            btnTestConnection = new DevExpress.XtraEditors.SimpleButton();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            lnkFindMyAPIKey = new DevExpress.XtraEditors.HyperLinkEdit();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            txtListID = new DevExpress.XtraEditors.TextEdit();
            LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            btnProcess = new DevExpress.XtraEditors.SimpleButton();
            LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            LabelControl2 = new DevExpress.XtraEditors.LabelControl();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)txtListID.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lnkFindMyAPIKey.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lnklistID.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)grpGoogleCalSync).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(LabelControl2);
            LayoutControl1.Controls.Add(btnProcess);
            LayoutControl1.Controls.Add(txtListID);
            LayoutControl1.Controls.Add(lnkFindMyAPIKey);
            LayoutControl1.Controls.Add(btnTestConnection);
            LayoutControl1.Controls.Add(lnklistID);
            LayoutControl1.Controls.Add(LabelControl1);
            LayoutControl1.Controls.Add(txtAPIKey);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(447, 493);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem2, grpGoogleCalSync, LayoutControlGroup2 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "Root";
            LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup1.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            LayoutControlGroup1.Size = new System.Drawing.Size(447, 493);
            LayoutControlGroup1.Text = "Root";
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = txtAPIKey;
            LayoutControlItem1.CustomizationFormText = "MailChimpAPIKey";
            LayoutControlItem1.Image = My.Resources.Resources.info_16;
            LayoutControlItem1.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight;
            LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem1.MaxSize = new System.Drawing.Size(0, 30);
            LayoutControlItem1.MinSize = new System.Drawing.Size(149, 30);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.OptionsToolTip.IconToolTip = "The API Key from your MailChimp Account";
            LayoutControlItem1.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand;
            LayoutControlItem1.OptionsToolTip.IconToolTipTitle = "MailChimp help";
            LayoutControlItem1.OptionsToolTip.ToolTip = "The API Key from your MailChimp Account";
            LayoutControlItem1.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand;
            LayoutControlItem1.OptionsToolTip.ToolTipTitle = "MailChimp help";
            LayoutControlItem1.Size = new System.Drawing.Size(421, 30);
            LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem1.Text = "MailChimp API Key";
            LayoutControlItem1.TextSize = new System.Drawing.Size(109, 16);
            LayoutControlItem1.TextToControlDistance = 5;
            // 
            // txtAPIKey
            // 
            txtAPIKey.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
            txtAPIKey.Location = new System.Drawing.Point(129, 168);
            txtAPIKey.Name = "txtAPIKey";
            txtAPIKey.PasswordChar = '*';
            txtAPIKey.Size = new System.Drawing.Size(303, 26);
            txtAPIKey.TabIndex = 19;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = true;
            LayoutControlItem2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LayoutControlItem2.Control = LabelControl1;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(437, 134);
            LayoutControlItem2.Text = "LayoutControlItem2";
            LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem2.TextToControlDistance = 0;
            LayoutControlItem2.TextVisible = false;
            // 
            // LabelControl1
            // 
            LabelControl1.AllowHtmlString = true;
            LabelControl1.Appearance.Image = My.Resources.Resources.MailChimp32;
            LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopLeft;
            LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop;
            LabelControl1.Location = new System.Drawing.Point(7, 7);
            LabelControl1.Name = "LabelControl1";
            LabelControl1.Size = new System.Drawing.Size(433, 130);
            LabelControl1.StyleController = LayoutControl1;
            LabelControl1.TabIndex = 60;
            LabelControl1.Text = "<size=10><b>About MailChimp:</b></size>\r\n\r\nMailChimp is a third party email marketing service and is a proven solution in building good marketing practices for your client base.\r\n\r\nNOTE: You will need to setup a MailChimp account prior to using this service. <href=http://mailchimp.com/pricing/monthly/?pc=PARTNER_CODE>Please click here to create your account</href> .";
            // 
            // grpGoogleCalSync
            // 
            grpGoogleCalSync.AppearanceGroup.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            grpGoogleCalSync.AppearanceGroup.Options.UseFont = true;
            grpGoogleCalSync.CustomizationFormText = "Credentials Management";
            grpGoogleCalSync.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem5, LayoutControlItem10, EmptySpaceItem1, LayoutControlItem3, LayoutControlItem4 });
            grpGoogleCalSync.Location = new System.Drawing.Point(0, 134);
            grpGoogleCalSync.Name = "grpGoogleCalSync";
            grpGoogleCalSync.OptionsItemText.TextToControlDistance = 5;
            grpGoogleCalSync.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            grpGoogleCalSync.Size = new System.Drawing.Size(437, 175);
            grpGoogleCalSync.Text = "MailChimp Information";
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = lnklistID;
            LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            LayoutControlItem5.Location = new System.Drawing.Point(0, 78);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(421, 24);
            LayoutControlItem5.Text = "LayoutControlItem5";
            LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem5.TextToControlDistance = 0;
            LayoutControlItem5.TextVisible = false;
            // 
            // lnklistID
            // 
            lnklistID.EditValue = "Where do I find my ListID?";
            lnklistID.Location = new System.Drawing.Point(15, 246);
            lnklistID.Name = "lnklistID";
            lnklistID.Properties.Appearance.Options.UseTextOptions = true;
            lnklistID.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            lnklistID.Size = new System.Drawing.Size(417, 20);
            lnklistID.StyleController = LayoutControl1;
            lnklistID.TabIndex = 63;
            lnklistID.OpenLink += new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(lnklistID_OpenLink);
            // 
            // LayoutControlItem10
            // 
            LayoutControlItem10.Control = btnTestConnection;
            LayoutControlItem10.CustomizationFormText = "LayoutControlItem10";
            LayoutControlItem10.Location = new System.Drawing.Point(0, 102);
            LayoutControlItem10.Name = "LayoutControlItem10";
            LayoutControlItem10.Size = new System.Drawing.Size(421, 26);
            LayoutControlItem10.Text = "LayoutControlItem10";
            LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem10.TextToControlDistance = 0;
            LayoutControlItem10.TextVisible = false;
            // 
            // btnTestConnection
            // 
            btnTestConnection.Location = new System.Drawing.Point(15, 270);
            btnTestConnection.Name = "btnTestConnection";
            btnTestConnection.Size = new System.Drawing.Size(417, 22);
            btnTestConnection.StyleController = LayoutControl1;
            btnTestConnection.TabIndex = 66;
            btnTestConnection.Text = "Test Credentials";
            btnTestConnection.Click += new System.EventHandler(btnTestConnection_Click);
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 128);
            EmptySpaceItem1.MaxSize = new System.Drawing.Size(0, 12);
            EmptySpaceItem1.MinSize = new System.Drawing.Size(10, 12);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(421, 12);
            EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem1.Text = "EmptySpaceItem1";
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = lnkFindMyAPIKey;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new System.Drawing.Point(0, 30);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(421, 24);
            LayoutControlItem3.Text = "LayoutControlItem3";
            LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem3.TextToControlDistance = 0;
            LayoutControlItem3.TextVisible = false;
            // 
            // lnkFindMyAPIKey
            // 
            lnkFindMyAPIKey.EditValue = "Where do I find my MailChimp API Key?";
            lnkFindMyAPIKey.Location = new System.Drawing.Point(15, 198);
            lnkFindMyAPIKey.Name = "lnkFindMyAPIKey";
            lnkFindMyAPIKey.Properties.Appearance.Options.UseTextOptions = true;
            lnkFindMyAPIKey.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            lnkFindMyAPIKey.Size = new System.Drawing.Size(417, 20);
            lnkFindMyAPIKey.StyleController = LayoutControl1;
            lnkFindMyAPIKey.TabIndex = 70;
            lnkFindMyAPIKey.OpenLink += new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(lnkFindMyAPIKey_OpenLink);
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = txtListID;
            LayoutControlItem4.CustomizationFormText = "MailChimp ListID";
            LayoutControlItem4.Image = My.Resources.Resources.info_16;
            LayoutControlItem4.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight;
            LayoutControlItem4.Location = new System.Drawing.Point(0, 54);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.OptionsToolTip.IconToolTip = "The MailChimp ListID is found in your Mailchimp account.";
            LayoutControlItem4.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand;
            LayoutControlItem4.OptionsToolTip.IconToolTipTitle = "MailChimp Help";
            LayoutControlItem4.OptionsToolTip.ToolTip = "The MailChimp ListID is found in your Mailchimp account. ";
            LayoutControlItem4.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand;
            LayoutControlItem4.OptionsToolTip.ToolTipTitle = "MailChimp Help";
            LayoutControlItem4.Size = new System.Drawing.Size(421, 24);
            LayoutControlItem4.Text = "MailChimp ListID";
            LayoutControlItem4.TextSize = new System.Drawing.Size(109, 16);
            LayoutControlItem4.TextToControlDistance = 5;
            // 
            // txtListID
            // 
            txtListID.Location = new System.Drawing.Point(129, 222);
            txtListID.Name = "txtListID";
            txtListID.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
            txtListID.Properties.Appearance.Options.UseBackColor = true;
            txtListID.Size = new System.Drawing.Size(303, 20);
            txtListID.StyleController = LayoutControl1;
            txtListID.TabIndex = 71;
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.AppearanceGroup.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            LayoutControlGroup2.AppearanceGroup.Options.UseFont = true;
            LayoutControlGroup2.CustomizationFormText = "Sync Client List";
            LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem6, LayoutControlItem7, EmptySpaceItem2 });
            LayoutControlGroup2.Location = new System.Drawing.Point(0, 309);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.Size = new System.Drawing.Size(437, 174);
            LayoutControlGroup2.Text = "Sync Client List";
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = btnProcess;
            LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            LayoutControlItem6.Location = new System.Drawing.Point(0, 95);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new System.Drawing.Size(413, 26);
            LayoutControlItem6.Text = "LayoutControlItem6";
            LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem6.TextToControlDistance = 0;
            LayoutControlItem6.TextVisible = false;
            // 
            // btnProcess
            // 
            btnProcess.Location = new System.Drawing.Point(19, 442);
            btnProcess.Name = "btnProcess";
            btnProcess.Size = new System.Drawing.Size(409, 22);
            btnProcess.StyleController = LayoutControl1;
            btnProcess.TabIndex = 74;
            btnProcess.Text = "Sync vellaLix and MailChimp";
            btnProcess.Click += new System.EventHandler(btnProcess_Click);
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = LabelControl2;
            LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            LayoutControlItem7.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new System.Drawing.Size(413, 95);
            LayoutControlItem7.Text = "LayoutControlItem7";
            LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem7.TextToControlDistance = 0;
            LayoutControlItem7.TextVisible = false;
            // 
            // LabelControl2
            // 
            LabelControl2.AllowHtmlString = true;
            LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl2.Location = new System.Drawing.Point(19, 347);
            LabelControl2.Name = "LabelControl2";
            LabelControl2.Size = new System.Drawing.Size(409, 91);
            LabelControl2.StyleController = LayoutControl1;
            LabelControl2.TabIndex = 75;
            LabelControl2.Text = "To sync your client list to MailChimp, click the button below. This will also add your existing clients who have already consented to receiving emails.";
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new System.Drawing.Point(0, 121);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new System.Drawing.Size(413, 10);
            EmptySpaceItem2.Text = "EmptySpaceItem2";
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // Options_MailChimp
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            Controls.Add(LayoutControl1);
            Name = "MailChimp";
            Size = new System.Drawing.Size(447, 493);
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)txtListID.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)lnkFindMyAPIKey.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)lnklistID.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)grpGoogleCalSync).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ResumeLayout(false);
        }

        internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
        internal System.Windows.Forms.TextBox txtAPIKey;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1;
        internal DevExpress.XtraEditors.LabelControl LabelControl1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2;
        internal DevExpress.XtraEditors.HyperLinkEdit lnklistID;
        internal DevExpress.XtraLayout.LayoutControlGroup grpGoogleCalSync;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5;
        internal DevExpress.XtraEditors.SimpleButton btnTestConnection;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
        internal DevExpress.XtraEditors.HyperLinkEdit lnkFindMyAPIKey;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3;
        internal DevExpress.XtraEditors.TextEdit txtListID;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
        internal DevExpress.XtraEditors.SimpleButton btnProcess;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6;
        internal DevExpress.XtraEditors.LabelControl LabelControl2;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2;

        #endregion Component Designer generated code
    }
}

#pragma warning restore 1591
