namespace vellaLix.UI {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class MedicareClaimReportNoteEdit : DevExpress.XtraEditors.XtraForm
    {
        private global::System.ComponentModel.IContainer components;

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
            MedicareClaimReportNoteEditMemoEdit = new DevExpress.XtraEditors.MemoEdit();
            btnOK = new DevExpress.XtraEditors.SimpleButton();
            btnCancel = new DevExpress.XtraEditors.SimpleButton();
            LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            ((global::System.ComponentModel.ISupportInitialize)MedicareClaimReportNoteEditMemoEdit.Properties).BeginInit();
            SuspendLayout();
            // 
            // MedicareClaimReportNoteEditMemoEdit
            // 
            MedicareClaimReportNoteEditMemoEdit.Anchor = global::System.Windows.Forms.AnchorStyles.Top | global::System.Windows.Forms.AnchorStyles.Bottom | global::System.Windows.Forms.AnchorStyles.Left | global::System.Windows.Forms.AnchorStyles.Right;
            MedicareClaimReportNoteEditMemoEdit.Location = new global::System.Drawing.Point(30, 102);
            MedicareClaimReportNoteEditMemoEdit.Margin = new global::System.Windows.Forms.Padding(8);
            MedicareClaimReportNoteEditMemoEdit.Name = "InvoiceNotesMemoEdit";
            MedicareClaimReportNoteEditMemoEdit.Size = new global::System.Drawing.Size(1070, 416);
            MedicareClaimReportNoteEditMemoEdit.TabIndex = 0;
            // 
            // btnOK
            // 
            btnOK.Anchor = global::System.Windows.Forms.AnchorStyles.Bottom | global::System.Windows.Forms.AnchorStyles.Right;
            btnOK.Image = global::vellaLix.UI.My.Resources.Resources.ok_16;
            btnOK.Location = new global::System.Drawing.Point(708, 533);
            btnOK.Margin = new global::System.Windows.Forms.Padding(8);
            btnOK.Name = "btnOK";
            btnOK.Size = new global::System.Drawing.Size(188, 58);
            btnOK.TabIndex = 1;
            btnOK.Text = "&OK";
            // 
            // btnCancel
            // 
            btnCancel.Anchor = global::System.Windows.Forms.AnchorStyles.Bottom | global::System.Windows.Forms.AnchorStyles.Right;
            btnCancel.Image = global::vellaLix.UI.My.Resources.Resources.cancel_16;
            btnCancel.Location = new global::System.Drawing.Point(910, 533);
            btnCancel.Margin = new global::System.Windows.Forms.Padding(8);
            btnCancel.Name = "btnCancel";
            btnCancel.Size = new global::System.Drawing.Size(188, 58);
            btnCancel.TabIndex = 2;
            btnCancel.Text = "&Cancel";
            // 
            // LabelControl1
            // 
            LabelControl1.Location = new global::System.Drawing.Point(32, 33);
            LabelControl1.Margin = new global::System.Windows.Forms.Padding(8);
            LabelControl1.Name = "LabelControl1";
            LabelControl1.Size = new global::System.Drawing.Size(333, 33);
            LabelControl1.TabIndex = 3;
            LabelControl1.Text = "Claim ID - {0}    Client - {1}";
            // 
            // MedicareClaimReportNoteEdit
            // 
            AutoScaleDimensions = new global::System.Drawing.SizeF(15.0F, 33.0F);
            AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new global::System.Drawing.Size(1130, 597);
            Controls.Add(LabelControl1);
            Controls.Add(btnCancel);
            Controls.Add(btnOK);
            Controls.Add(MedicareClaimReportNoteEditMemoEdit);
            Margin = new global::System.Windows.Forms.Padding(8);
            Name = "MedicareClaimReportNoteEdit";
            ShowIcon = false;
            ShowInTaskbar = false;
            Text = "Medicare Claim Note Edit";
            ((global::System.ComponentModel.ISupportInitialize)MedicareClaimReportNoteEditMemoEdit.Properties).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        internal virtual DevExpress.XtraEditors.MemoEdit MedicareClaimReportNoteEditMemoEdit { get; set; }

        internal virtual DevExpress.XtraEditors.SimpleButton btnOK
        {
            get
            {
                return _btnOK;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value1 = btnOK_Click;
                if (_btnOK != null)
                {
                    _btnOK.Click -= value1;
                }

                _btnOK = value;
                if (_btnOK != null)
                {
                    _btnOK.Click += value1;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnOK;

        internal virtual DevExpress.XtraEditors.SimpleButton btnCancel
        {
            get
            {
                return _btnCancel;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value1 = btnCancel_Click;
                if (_btnCancel != null)
                {
                    _btnCancel.Click -= value1;
                }

                _btnCancel = value;
                if (_btnCancel != null)
                {
                    _btnCancel.Click += value1;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnCancel;
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl1 { get; set; }
    }
}
