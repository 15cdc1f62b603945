namespace vellaLix.UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class AddSnippet : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            var _ConditionValidationRule1 = new DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule();
            var _ConditionValidationRule2 = new DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            txtSnippetText = new DevExpress.XtraRichEdit.RichEditControl();
            btnCancel = new DevExpress.XtraEditors.SimpleButton();
            btnOK = new DevExpress.XtraEditors.SimpleButton();
            txtSnippetDescription = new DevExpress.XtraEditors.TextEdit();
            ddSnippetCategory = new DevExpress.XtraEditors.LookUpEdit();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            DxValidationProvider1 = new DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components);
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)txtSnippetDescription.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ddSnippetCategory.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)DxValidationProvider1).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(txtSnippetText);
            LayoutControl1.Controls.Add(btnCancel);
            LayoutControl1.Controls.Add(btnOK);
            LayoutControl1.Controls.Add(txtSnippetDescription);
            LayoutControl1.Controls.Add(ddSnippetCategory);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(455, 269);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // txtSnippetText
            // 
            txtSnippetText.Location = new System.Drawing.Point(68, 60);
            txtSnippetText.Name = "txtSnippetText";
            txtSnippetText.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden;
            txtSnippetText.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden;
            txtSnippetText.Size = new System.Drawing.Size(375, 171);
            txtSnippetText.TabIndex = 9;
            // 
            // btnCancel
            // 
            btnCancel.CausesValidation = false;
            btnCancel.Location = new System.Drawing.Point(338, 235);
            btnCancel.Name = "btnCancel";
            btnCancel.Size = new System.Drawing.Size(105, 22);
            btnCancel.StyleController = LayoutControl1;
            btnCancel.TabIndex = 8;
            btnCancel.Text = "&Cancel";
            // 
            // btnOK
            // 
            btnOK.Location = new System.Drawing.Point(229, 235);
            btnOK.Name = "btnOK";
            btnOK.Size = new System.Drawing.Size(105, 22);
            btnOK.StyleController = LayoutControl1;
            btnOK.TabIndex = 7;
            btnOK.Text = "&OK";
            // 
            // txtSnippetDescription
            // 
            txtSnippetDescription.Location = new System.Drawing.Point(68, 12);
            txtSnippetDescription.Name = "txtSnippetDescription";
            txtSnippetDescription.Properties.NullText = "Enter a Description";
            txtSnippetDescription.Size = new System.Drawing.Size(375, 20);
            txtSnippetDescription.StyleController = LayoutControl1;
            txtSnippetDescription.TabIndex = 5;
            _ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank;
            _ConditionValidationRule1.ErrorText = "Cannot be empty";
            DxValidationProvider1.SetValidationRule(txtSnippetDescription, _ConditionValidationRule1);
            // 
            // ddSnippetCategory
            // 
            ddSnippetCategory.Location = new System.Drawing.Point(68, 36);
            ddSnippetCategory.Name = "ddSnippetCategory";
            ddSnippetCategory.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ddSnippetCategory.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SnippetCategory!Key", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SnippetCategoryDescription", "Name2"), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SnippetCategoryColour", "Name3", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default) });
            ddSnippetCategory.Properties.DisplayMember = "SnippetCategoryDescription";
            ddSnippetCategory.Properties.NullText = "<Select a Category>";
            ddSnippetCategory.Properties.ShowHeader = false;
            ddSnippetCategory.Properties.ValueMember = "SnippetCategory!Key";
            ddSnippetCategory.Size = new System.Drawing.Size(375, 20);
            ddSnippetCategory.StyleController = LayoutControl1;
            ddSnippetCategory.TabIndex = 4;
            _ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank;
            _ConditionValidationRule2.ErrorText = "No category selected";
            DxValidationProvider1.SetValidationRule(ddSnippetCategory, _ConditionValidationRule2);
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem2, EmptySpaceItem1, LayoutControlItem4, LayoutControlItem5, LayoutControlItem6 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new System.Drawing.Size(455, 269);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = ddSnippetCategory;
            LayoutControlItem1.Location = new System.Drawing.Point(0, 24);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(435, 24);
            LayoutControlItem1.Text = "Category";
            LayoutControlItem1.TextSize = new System.Drawing.Size(53, 13);
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = txtSnippetDescription;
            LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(435, 24);
            LayoutControlItem2.Text = "Description";
            LayoutControlItem2.TextSize = new System.Drawing.Size(53, 13);
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 223);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(217, 26);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = btnOK;
            LayoutControlItem4.Location = new System.Drawing.Point(217, 223);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(109, 26);
            LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = btnCancel;
            LayoutControlItem5.Location = new System.Drawing.Point(326, 223);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(109, 26);
            LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = txtSnippetText;
            LayoutControlItem6.Location = new System.Drawing.Point(0, 48);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new System.Drawing.Size(435, 175);
            LayoutControlItem6.Text = "Text";
            LayoutControlItem6.TextSize = new System.Drawing.Size(53, 13);
            // 
            // DxValidationProvider1
            // 
            DxValidationProvider1.ValidateHiddenControls = false;
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto;
            // 
            // AddSnippet
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(455, 269);
            Controls.Add(LayoutControl1);
            Name = "AddSnippet";
            Text = "Add Snippet";
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)txtSnippetDescription.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ddSnippetCategory.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)DxValidationProvider1).EndInit();
            ResumeLayout(false);
        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 { get; set; }
        private DevExpress.XtraEditors.SimpleButton _btnCancel;

        internal virtual DevExpress.XtraEditors.SimpleButton btnCancel
        {
            get
            {
                return _btnCancel;
            }

            set
            {
                System.EventHandler withEventsField_btnCancel_Click = new System.EventHandler(btnCancel_Click);
                if (_btnCancel != null)
                {
                    _btnCancel.Click -= withEventsField_btnCancel_Click;
                }

                _btnCancel = value;
                if (_btnCancel != null)
                {
                    _btnCancel.Click += withEventsField_btnCancel_Click;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnOK;

        internal virtual DevExpress.XtraEditors.SimpleButton btnOK
        {
            get
            {
                return _btnOK;
            }

            set
            {
                System.EventHandler withEventsField_btnOK_Click = new System.EventHandler(btnOK_Click);
                if (_btnOK != null)
                {
                    _btnOK.Click -= withEventsField_btnOK_Click;
                }

                _btnOK = value;
                if (_btnOK != null)
                {
                    _btnOK.Click += withEventsField_btnOK_Click;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit txtSnippetDescription { get; set; }
        internal virtual DevExpress.XtraEditors.LookUpEdit ddSnippetCategory { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 { get; set; }
        private DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider _DxValidationProvider1;

        internal virtual DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider DxValidationProvider1
        {
            get
            {
                return _DxValidationProvider1;
            }

            set
            {
                _DxValidationProvider1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.RichEditControl txtSnippetText { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 { get; set; }
    }
}
