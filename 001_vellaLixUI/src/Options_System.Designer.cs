namespace vellaLix.UI
{
    public partial class Options_System
    {
        internal DevExpress.XtraEditors.GroupControl grpHI;
        internal DevExpress.XtraEditors.LabelControl LabelControl3;
        internal DevExpress.XtraEditors.SimpleButton btnReindex;
        internal System.Windows.Forms.OpenFileDialog OpenFileDialog;
        internal DevExpress.XtraEditors.GroupControl grpBPAlliedSettings;
        internal DevExpress.XtraEditors.CheckEdit CheckEdit1;
        internal DevExpress.XtraEditors.CheckEdit chkLowGraphicsMode;
        internal DevExpress.XtraEditors.GroupControl grpLayoutsReset;
        internal DevExpress.XtraEditors.SimpleButton btnResetLayouts;
        internal DevExpress.XtraEditors.LabelControl LabelControl1;
        internal DevExpress.XtraEditors.SimpleButton btnOpenBPAlliedSettings;

        private void InitializeComponent()
        {
            this.grpHI = new DevExpress.XtraEditors.GroupControl();
            this.btnReindex = new DevExpress.XtraEditors.SimpleButton();
            this.LabelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.OpenFileDialog = new System.Windows.Forms.OpenFileDialog();
            this.grpBPAlliedSettings = new DevExpress.XtraEditors.GroupControl();
            this.btnOpenBPAlliedSettings = new DevExpress.XtraEditors.SimpleButton();
            this.CheckEdit1 = new DevExpress.XtraEditors.CheckEdit();
            this.chkLowGraphicsMode = new DevExpress.XtraEditors.CheckEdit();
            this.grpLayoutsReset = new DevExpress.XtraEditors.GroupControl();
            this.btnResetLayouts = new DevExpress.XtraEditors.SimpleButton();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            ((System.ComponentModel.ISupportInitialize)(this.grpHI)).BeginInit();
            this.grpHI.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grpBPAlliedSettings)).BeginInit();
            this.grpBPAlliedSettings.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.CheckEdit1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkLowGraphicsMode.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpLayoutsReset)).BeginInit();
            this.grpLayoutsReset.SuspendLayout();
            this.SuspendLayout();
            // 
            // grpHI
            // 
            this.grpHI.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.grpHI.Controls.Add(this.btnReindex);
            this.grpHI.Controls.Add(this.LabelControl3);
            this.grpHI.Location = new System.Drawing.Point(11, 102);
            this.grpHI.Name = "grpHI";
            this.grpHI.Size = new System.Drawing.Size(506, 84);
            this.grpHI.TabIndex = 27;
            this.grpHI.Text = "Database Maintenance";
            // 
            // btnReindex
            // 
            this.btnReindex.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnReindex.Location = new System.Drawing.Point(366, 29);
            this.btnReindex.Name = "btnReindex";
            this.btnReindex.Size = new System.Drawing.Size(126, 23);
            this.btnReindex.TabIndex = 28;
            this.btnReindex.Text = "Reindex Database";
            this.btnReindex.Click += new System.EventHandler(this.btnReindex_Click);
            // 
            // LabelControl3
            // 
            this.LabelControl3.Appearance.Options.UseTextOptions = true;
            this.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.LabelControl3.Location = new System.Drawing.Point(14, 24);
            this.LabelControl3.Name = "LabelControl3";
            this.LabelControl3.Size = new System.Drawing.Size(271, 46);
            this.LabelControl3.TabIndex = 25;
            this.LabelControl3.Text = "Reindex: This can take up to 10 minutes and should be done out of hours - requires restart of Jallevio Allied to complete.";
            // 
            // grpBPAlliedSettings
            // 
            this.grpBPAlliedSettings.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.grpBPAlliedSettings.Controls.Add(this.btnOpenBPAlliedSettings);
            this.grpBPAlliedSettings.Location = new System.Drawing.Point(11, 10);
            this.grpBPAlliedSettings.Name = "grpBPAlliedSettings";
            this.grpBPAlliedSettings.Size = new System.Drawing.Size(506, 86);
            this.grpBPAlliedSettings.TabIndex = 31;
            this.grpBPAlliedSettings.TabStop = true;
            this.grpBPAlliedSettings.Text = "Jallevio Allied Settings";
            // 
            // btnOpenBPAlliedSettings
            // 
            this.btnOpenBPAlliedSettings.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnOpenBPAlliedSettings.Location = new System.Drawing.Point(172, 37);
            this.btnOpenBPAlliedSettings.Name = "btnOpenBPAlliedSettings";
            this.btnOpenBPAlliedSettings.Size = new System.Drawing.Size(126, 23);
            this.btnOpenBPAlliedSettings.TabIndex = 33;
            this.btnOpenBPAlliedSettings.Text = "Open Jallevio Allied Settings";
            this.btnOpenBPAlliedSettings.Click += new System.EventHandler(this.btnOpenBPAlliedSettings_Click);
            // 
            // CheckEdit1
            // 
            this.CheckEdit1.Location = new System.Drawing.Point(-15, -15);
            this.CheckEdit1.Name = "CheckEdit1";
            this.CheckEdit1.Properties.Caption = "CheckEdit1";
            this.CheckEdit1.Size = new System.Drawing.Size(75, 19);
            this.CheckEdit1.TabIndex = 32;
            // 
            // chkLowGraphicsMode
            // 
            this.chkLowGraphicsMode.Location = new System.Drawing.Point(11, 281);
            this.chkLowGraphicsMode.Name = "chkLowGraphicsMode";
            this.chkLowGraphicsMode.Properties.Caption = "Low Graphics Mode (Requires application restart)";
            this.chkLowGraphicsMode.Size = new System.Drawing.Size(315, 19);
            this.chkLowGraphicsMode.TabIndex = 33;
            // 
            // grpLayoutsReset
            // 
            this.grpLayoutsReset.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.grpLayoutsReset.Controls.Add(this.btnResetLayouts);
            this.grpLayoutsReset.Controls.Add(this.LabelControl1);
            this.grpLayoutsReset.Location = new System.Drawing.Point(11, 191);
            this.grpLayoutsReset.Name = "grpLayoutsReset";
            this.grpLayoutsReset.Size = new System.Drawing.Size(506, 84);
            this.grpLayoutsReset.TabIndex = 34;
            this.grpLayoutsReset.Text = "Reset Report && Screen layouts to default";
            // 
            // btnResetLayouts
            // 
            this.btnResetLayouts.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnResetLayouts.Location = new System.Drawing.Point(366, 29);
            this.btnResetLayouts.Name = "btnResetLayouts";
            this.btnResetLayouts.Size = new System.Drawing.Size(126, 23);
            this.btnResetLayouts.TabIndex = 28;
            this.btnResetLayouts.Text = "Reset Layouts";
            this.btnResetLayouts.Click += new System.EventHandler(this.btnResetLayouts_Click);
            // 
            // LabelControl1
            // 
            this.LabelControl1.Appearance.Options.UseTextOptions = true;
            this.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.LabelControl1.Location = new System.Drawing.Point(14, 24);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(271, 46);
            this.LabelControl1.TabIndex = 25;
            this.LabelControl1.Text = "This action will reset Report, Toolbar and Screen layouts to their default settings (excl. Client Details Layout).    Please close all screens before continuing.";
            // 
            // Options_System
            // 
            this.Controls.Add(this.grpLayoutsReset);
            this.Controls.Add(this.chkLowGraphicsMode);
            this.Controls.Add(this.CheckEdit1);
            this.Controls.Add(this.grpBPAlliedSettings);
            this.Controls.Add(this.grpHI);
            this.Name = "Options_System";
            this.Size = new System.Drawing.Size(528, 466);
            ((System.ComponentModel.ISupportInitialize)(this.grpHI)).EndInit();
            this.grpHI.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.grpBPAlliedSettings)).EndInit();
            this.grpBPAlliedSettings.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.CheckEdit1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkLowGraphicsMode.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpLayoutsReset)).EndInit();
            this.grpLayoutsReset.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
