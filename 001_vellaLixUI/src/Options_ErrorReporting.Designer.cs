namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_ErrorReporting : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IOptionsBase
    {
        // UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private System.ComponentModel.IContainer components;

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(global::vellaLix.UI.Options_ErrorReporting));
            LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            chkCheckForUpdates = new DevExpress.XtraEditors.CheckEdit();
            LabelControl2 = new DevExpress.XtraEditors.LabelControl();
            chkSendErrorEmail = new DevExpress.XtraEditors.CheckEdit();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControl1.BeginInit();
            LayoutControl1.SuspendLayout();
            chkCheckForUpdates.Properties.BeginInit();
            chkSendErrorEmail.Properties.BeginInit();
            LayoutControlGroup1.BeginInit();
            LayoutControlGroup2.BeginInit();
            LayoutControlItem1.BeginInit();
            LayoutControlItem2.BeginInit();
            EmptySpaceItem1.BeginInit();
            LayoutControlGroup3.BeginInit();
            LayoutControlItem4.BeginInit();
            LayoutControlItem3.BeginInit();
            SuspendLayout();
            // 
            // LabelControl1
            // 
            LabelControl1.AllowHtmlString = true;
            LabelControl1.Appearance.Options.UseTextOptions = true;
            LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl1.Location = new System.Drawing.Point(14, 40);
            LabelControl1.Name = "LabelControl1";
            LabelControl1.Size = new System.Drawing.Size(407, 65);
            LabelControl1.StyleController = LayoutControl1;
            LabelControl1.TabIndex = 0;
            LabelControl1.Text = resources.GetString("LabelControl1.Text");
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(chkCheckForUpdates);
            LayoutControl1.Controls.Add(LabelControl2);
            LayoutControl1.Controls.Add(LabelControl1);
            LayoutControl1.Controls.Add(chkSendErrorEmail);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(435, 486);
            LayoutControl1.TabIndex = 2;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // chkCheckForUpdates
            // 
            chkCheckForUpdates.EditValue = true;
            chkCheckForUpdates.Location = new System.Drawing.Point(14, 426);
            chkCheckForUpdates.Name = "chkCheckForUpdates";
            chkCheckForUpdates.Properties.Appearance.Options.UseTextOptions = true;
            chkCheckForUpdates.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            chkCheckForUpdates.Properties.Caption = "Check for updates on startup";
            chkCheckForUpdates.Size = new System.Drawing.Size(407, 19);
            chkCheckForUpdates.StyleController = LayoutControl1;
            chkCheckForUpdates.TabIndex = 5;
            // 
            // LabelControl2
            // 
            LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl2.Location = new System.Drawing.Point(14, 318);
            LabelControl2.Name = "LabelControl2";
            LabelControl2.Size = new System.Drawing.Size(407, 104);
            LabelControl2.StyleController = LayoutControl1;
            LabelControl2.TabIndex = 4;
            LabelControl2.Text = resources.GetString("LabelControl2.Text");
            // 
            // chkSendErrorEmail
            // 
            chkSendErrorEmail.EditValue = true;
            chkSendErrorEmail.Location = new System.Drawing.Point(14, 109);
            chkSendErrorEmail.Name = "chkSendErrorEmail";
            chkSendErrorEmail.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True;
            chkSendErrorEmail.Properties.Appearance.Options.UseTextOptions = true;
            chkSendErrorEmail.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            chkSendErrorEmail.Properties.Caption = "<b>Send</b> Error Report to Developers";
            chkSendErrorEmail.Size = new System.Drawing.Size(407, 19);
            chkSendErrorEmail.StyleController = LayoutControl1;
            chkSendErrorEmail.TabIndex = 1;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlGroup2, LayoutControlGroup3 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new System.Drawing.Size(435, 486);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.CaptionImage = global::vellaLix.UI.My.Resources.Resources.quarantine_24;
            LayoutControlGroup2.CustomizationFormText = "Error Reporting";
            LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem2, EmptySpaceItem1 });
            LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.Size = new System.Drawing.Size(435, 285);
            LayoutControlGroup2.Text = "Error Reporting";
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = LabelControl1;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.FillControlToClientArea = false;
            LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(411, 69);
            LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = chkSendErrorEmail;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new System.Drawing.Point(0, 69);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(411, 23);
            LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem2.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 92);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(411, 143);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup3
            // 
            LayoutControlGroup3.CaptionImage = global::vellaLix.UI.My.Resources.Resources.sphere_ok_16;
            LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3";
            LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem4, LayoutControlItem3 });
            LayoutControlGroup3.Location = new System.Drawing.Point(0, 285);
            LayoutControlGroup3.Name = "LayoutControlGroup3";
            LayoutControlGroup3.Size = new System.Drawing.Size(435, 201);
            LayoutControlGroup3.Text = "Check for Updates on Start";
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = chkCheckForUpdates;
            LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            LayoutControlItem4.Location = new System.Drawing.Point(0, 108);
            LayoutControlItem4.MinSize = new System.Drawing.Size(175, 30);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(411, 50);
            LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = LabelControl2;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem3.MinSize = new System.Drawing.Size(21, 102);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(411, 108);
            LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // Options_ErrorReporting
            // 
            Controls.Add(LayoutControl1);
            Name = "Options_ErrorReporting";
            Size = new System.Drawing.Size(435, 486);
            LayoutControl1.EndInit();
            LayoutControl1.ResumeLayout(false);
            chkCheckForUpdates.Properties.EndInit();
            chkSendErrorEmail.Properties.EndInit();
            LayoutControlGroup1.EndInit();
            LayoutControlGroup2.EndInit();
            LayoutControlItem1.EndInit();
            LayoutControlItem2.EndInit();
            EmptySpaceItem1.EndInit();
            LayoutControlGroup3.EndInit();
            LayoutControlItem4.EndInit();
            LayoutControlItem3.EndInit();
            ResumeLayout(false);
        }

        internal virtual DevExpress.XtraEditors.LabelControl LabelControl1
        {
            get
            {
                return _LabelControl1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl1 = value;
            }
        }

        private DevExpress.XtraEditors.LabelControl _LabelControl1;
        internal virtual DevExpress.XtraEditors.CheckEdit chkSendErrorEmail
        {
            get
            {
                return _chkSendErrorEmail;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkSendErrorEmail = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkSendErrorEmail;
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        internal virtual DevExpress.XtraEditors.CheckEdit chkCheckForUpdates
        {
            get
            {
                return _chkCheckForUpdates;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkCheckForUpdates = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkCheckForUpdates;
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl2
        {
            get
            {
                return _LabelControl2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LabelControl2 = value;
            }
        }

        private DevExpress.XtraEditors.LabelControl _LabelControl2;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3
        {
            get
            {
                return _LayoutControlGroup3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup3 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup3;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
    }
}
