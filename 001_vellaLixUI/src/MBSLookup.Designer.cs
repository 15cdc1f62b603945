namespace vellaLix.UI
{
    using global::Microsoft.VisualBasic.CompilerServices;
    using global::System;
    using global::System.ComponentModel;
    using global::System.Diagnostics;
    using global::System.Drawing;
    using global::System.Runtime.CompilerServices;
    using global::System.Windows.Forms;

    [DesignerGenerated()]
    public partial class MBSLookup : global::DevExpress.XtraEditors.XtraForm
    {
        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        // Required by the Windows Form Designer
        private IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            LayoutControl1 = new global::DevExpress.XtraLayout.LayoutControl();
            btnUpdate = new global::DevExpress.XtraEditors.SimpleButton();
            btnClose = new global::DevExpress.XtraEditors.SimpleButton();
            txtDescription = new global::DevExpress.XtraEditors.MemoEdit();
            txtItemCode = new global::DevExpress.XtraEditors.TextEdit();
            txtScheduleFee = new global::DevExpress.XtraEditors.TextEdit();
            txtBenefit75 = new global::DevExpress.XtraEditors.TextEdit();
            txtBenefit85 = new global::DevExpress.XtraEditors.TextEdit();
            LayoutControlGroup1 = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem5 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem6 = new global::DevExpress.XtraLayout.LayoutControlItem();
            SimpleLabelItem1 = new global::DevExpress.XtraLayout.SimpleLabelItem();
            LayoutControlItem7 = new global::DevExpress.XtraLayout.LayoutControlItem();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((global::System.ComponentModel.ISupportInitialize)txtDescription.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)txtItemCode.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)txtScheduleFee.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)txtBenefit75.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)txtBenefit85.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)SimpleLabelItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem7).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(btnUpdate);
            LayoutControl1.Controls.Add(btnClose);
            LayoutControl1.Controls.Add(txtDescription);
            LayoutControl1.Controls.Add(txtItemCode);
            LayoutControl1.Controls.Add(txtScheduleFee);
            LayoutControl1.Controls.Add(txtBenefit75);
            LayoutControl1.Controls.Add(txtBenefit85);
            LayoutControl1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new global::System.Drawing.Rectangle(777, 206, 250, 350);
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new global::System.Drawing.Size(468, 404);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // btnUpdate
            // 
            btnUpdate.Location = new global::System.Drawing.Point(236, 370);
            btnUpdate.Name = "btnUpdate";
            btnUpdate.Size = new global::System.Drawing.Size(220, 22);
            btnUpdate.StyleController = LayoutControl1;
            btnUpdate.TabIndex = 10;
            btnUpdate.Text = "Update";
            // 
            // btnClose
            // 
            btnClose.Location = new global::System.Drawing.Point(12, 370);
            btnClose.Name = "btnClose";
            btnClose.Size = new global::System.Drawing.Size(220, 22);
            btnClose.StyleController = LayoutControl1;
            btnClose.TabIndex = 6;
            btnClose.Text = "Close";
            // 
            // txtDescription
            // 
            txtDescription.Location = new global::System.Drawing.Point(79, 36);
            txtDescription.Name = "txtDescription";
            txtDescription.Properties.ReadOnly = true;
            txtDescription.Size = new global::System.Drawing.Size(377, 222);
            txtDescription.StyleController = LayoutControl1;
            txtDescription.TabIndex = 5;
            // 
            // txtItemCode
            // 
            txtItemCode.Location = new global::System.Drawing.Point(79, 12);
            txtItemCode.Name = "txtItemCode";
            txtItemCode.Properties.ReadOnly = true;
            txtItemCode.Size = new global::System.Drawing.Size(377, 20);
            txtItemCode.StyleController = LayoutControl1;
            txtItemCode.TabIndex = 4;
            // 
            // txtScheduleFee
            // 
            txtScheduleFee.Location = new global::System.Drawing.Point(79, 298);
            txtScheduleFee.Name = "txtScheduleFee";
            txtScheduleFee.Properties.DisplayFormat.FormatString = "c";
            txtScheduleFee.Properties.DisplayFormat.FormatType = global::DevExpress.Utils.FormatType.Numeric;
            txtScheduleFee.Properties.Mask.EditMask = "c2";
            txtScheduleFee.Properties.Mask.MaskType = global::DevExpress.XtraEditors.Mask.MaskType.Numeric;
            txtScheduleFee.Properties.Mask.UseMaskAsDisplayFormat = true;
            txtScheduleFee.Properties.ReadOnly = true;
            txtScheduleFee.Size = new global::System.Drawing.Size(377, 20);
            txtScheduleFee.StyleController = LayoutControl1;
            txtScheduleFee.TabIndex = 7;
            // 
            // txtBenefit75
            // 
            txtBenefit75.Location = new global::System.Drawing.Point(79, 346);
            txtBenefit75.Name = "txtBenefit75";
            txtBenefit75.Properties.DisplayFormat.FormatString = "c2";
            txtBenefit75.Properties.DisplayFormat.FormatType = global::DevExpress.Utils.FormatType.Numeric;
            txtBenefit75.Properties.Mask.EditMask = "c2";
            txtBenefit75.Properties.Mask.MaskType = global::DevExpress.XtraEditors.Mask.MaskType.Numeric;
            txtBenefit75.Properties.Mask.UseMaskAsDisplayFormat = true;
            txtBenefit75.Properties.ReadOnly = true;
            txtBenefit75.Size = new global::System.Drawing.Size(377, 20);
            txtBenefit75.StyleController = LayoutControl1;
            txtBenefit75.TabIndex = 9;
            // 
            // txtBenefit85
            // 
            txtBenefit85.Location = new global::System.Drawing.Point(79, 322);
            txtBenefit85.Name = "txtBenefit85";
            txtBenefit85.Properties.DisplayFormat.FormatString = "c2";
            txtBenefit85.Properties.DisplayFormat.FormatType = global::DevExpress.Utils.FormatType.Numeric;
            txtBenefit85.Properties.Mask.EditMask = "c2";
            txtBenefit85.Properties.Mask.MaskType = global::DevExpress.XtraEditors.Mask.MaskType.Numeric;
            txtBenefit85.Properties.Mask.UseMaskAsDisplayFormat = true;
            txtBenefit85.Properties.ReadOnly = true;
            txtBenefit85.Size = new global::System.Drawing.Size(377, 20);
            txtBenefit85.StyleController = LayoutControl1;
            txtBenefit85.TabIndex = 8;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "Root";
            LayoutControlGroup1.EnableIndentsWithoutBorders = global::DevExpress.Utils.DefaultBoolean.False;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem2, LayoutControlItem3, LayoutControlItem4, LayoutControlItem5, LayoutControlItem6, SimpleLabelItem1, LayoutControlItem7 });
            LayoutControlGroup1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "Root";
            LayoutControlGroup1.Size = new global::System.Drawing.Size(468, 404);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = txtItemCode;
            LayoutControlItem1.CustomizationFormText = "Item Code";
            LayoutControlItem1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new global::System.Drawing.Size(448, 24);
            LayoutControlItem1.Text = "Item Code";
            LayoutControlItem1.TextSize = new global::System.Drawing.Size(64, 13);
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = txtDescription;
            LayoutControlItem2.CustomizationFormText = "Description";
            LayoutControlItem2.Location = new global::System.Drawing.Point(0, 24);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new global::System.Drawing.Size(448, 226);
            LayoutControlItem2.Text = "Description";
            LayoutControlItem2.TextSize = new global::System.Drawing.Size(64, 13);
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = btnClose;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new global::System.Drawing.Point(0, 358);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new global::System.Drawing.Size(224, 26);
            LayoutControlItem3.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = txtScheduleFee;
            LayoutControlItem4.CustomizationFormText = "Schedule Fee";
            LayoutControlItem4.Location = new global::System.Drawing.Point(0, 286);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new global::System.Drawing.Size(448, 24);
            LayoutControlItem4.Text = "Schedule Fee";
            LayoutControlItem4.TextSize = new global::System.Drawing.Size(64, 13);
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = txtBenefit85;
            LayoutControlItem5.CustomizationFormText = "Benefit 85%";
            LayoutControlItem5.Location = new global::System.Drawing.Point(0, 310);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new global::System.Drawing.Size(448, 24);
            LayoutControlItem5.Text = "Benefit 85%";
            LayoutControlItem5.TextSize = new global::System.Drawing.Size(64, 13);
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = txtBenefit75;
            LayoutControlItem6.CustomizationFormText = "Benefit 75%";
            LayoutControlItem6.Location = new global::System.Drawing.Point(0, 334);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new global::System.Drawing.Size(448, 24);
            LayoutControlItem6.Text = "Benefit 75%";
            LayoutControlItem6.TextSize = new global::System.Drawing.Size(64, 13);
            // 
            // SimpleLabelItem1
            // 
            SimpleLabelItem1.AllowHotTrack = false;
            SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = true;
            SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            SimpleLabelItem1.AppearanceItemCaption.TextOptions.WordWrap = global::DevExpress.Utils.WordWrap.Wrap;
            SimpleLabelItem1.CustomizationFormText = "SimpleLabelItem1";
            SimpleLabelItem1.Location = new global::System.Drawing.Point(0, 250);
            SimpleLabelItem1.MinSize = new global::System.Drawing.Size(54, 24);
            SimpleLabelItem1.Name = "SimpleLabelItem1";
            SimpleLabelItem1.Size = new global::System.Drawing.Size(448, 36);
            SimpleLabelItem1.SizeConstraintsType = global::DevExpress.XtraLayout.SizeConstraintsType.Full;
            SimpleLabelItem1.Text = "Click 'update' to update the Benefit and Schedule Fee prices in Products and Services.";
            SimpleLabelItem1.TextAlignMode = global::DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            SimpleLabelItem1.TextSize = new global::System.Drawing.Size(50, 20);
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = btnUpdate;
            LayoutControlItem7.Location = new global::System.Drawing.Point(224, 358);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new global::System.Drawing.Size(224, 26);
            LayoutControlItem7.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem7.TextVisible = false;
            // 
            // MBSLookup
            // 
            AutoScaleDimensions = new global::System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new global::System.Drawing.Size(468, 404);
            ControlBox = false;
            Controls.Add(LayoutControl1);
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "MBSLookup";
            ShowIcon = false;
            Text = "MBS/DVA Lookup";
            ((global::System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((global::System.ComponentModel.ISupportInitialize)txtDescription.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)txtItemCode.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)txtScheduleFee.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)txtBenefit75.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)txtBenefit85.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)SimpleLabelItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem7).EndInit();
            ResumeLayout(false);
        }

        private global::DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual global::DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private global::DevExpress.XtraEditors.SimpleButton _btnClose;

        internal virtual global::DevExpress.XtraEditors.SimpleButton btnClose
        {
            get
            {
                return _btnClose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value0 = new EventHandler(SimpleButton1_Click);
                if (_btnClose != null)
                {
                    _btnClose.Click -= value0;
                }

                _btnClose = value;
                if (_btnClose != null)
                {
                    _btnClose.Click += value0;
                }
            }
        }

        private global::DevExpress.XtraEditors.MemoEdit _txtDescription;

        internal virtual global::DevExpress.XtraEditors.MemoEdit txtDescription
        {
            get
            {
                return _txtDescription;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtDescription = value;
            }
        }

        private global::DevExpress.XtraEditors.TextEdit _txtItemCode;

        internal virtual global::DevExpress.XtraEditors.TextEdit txtItemCode
        {
            get
            {
                return _txtItemCode;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtItemCode = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return _LayoutControlItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return _LayoutControlItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }

        private global::DevExpress.XtraEditors.TextEdit _txtScheduleFee;

        internal virtual global::DevExpress.XtraEditors.TextEdit txtScheduleFee
        {
            get
            {
                return _txtScheduleFee;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtScheduleFee = value;
            }
        }

        private global::DevExpress.XtraLayout.SimpleLabelItem _SimpleLabelItem1;

        internal virtual global::DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem1
        {
            get
            {
                return _SimpleLabelItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SimpleLabelItem1 = value;
            }
        }

        private global::DevExpress.XtraEditors.TextEdit _txtBenefit75;

        internal virtual global::DevExpress.XtraEditors.TextEdit txtBenefit75
        {
            get
            {
                return _txtBenefit75;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtBenefit75 = value;
            }
        }

        private global::DevExpress.XtraEditors.TextEdit _txtBenefit85;

        internal virtual global::DevExpress.XtraEditors.TextEdit txtBenefit85
        {
            get
            {
                return _txtBenefit85;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtBenefit85 = value;
            }
        }

        private global::DevExpress.XtraEditors.SimpleButton _btnUpdate;

        internal virtual global::DevExpress.XtraEditors.SimpleButton btnUpdate
        {
            get
            {
                return _btnUpdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value0 = new EventHandler(btnUpdate_Click);
                if (_btnUpdate != null)
                {
                    _btnUpdate.Click -= value0;
                }

                _btnUpdate = value;
                if (_btnUpdate != null)
                {
                    _btnUpdate.Click += value0;
                }
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
                return _LayoutControlItem7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem7 = value;
            }
        }
    }
}
