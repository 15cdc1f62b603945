/*
 * Designer half of the options control: it builds the DevExpress layout with its editors and
 * buttons, and disposes the component container. Five controls are held in private fields behind
 * synchronized properties. Their setters move the Click, OpenLink or EditValueChanged handler from
 * the old control to the new one. The assignments in InitializeComponent are therefore what
 * connect the controls to the handlers in the other partial class file. The settings items sit in
 * TyroLayoutGroup, while the enable checkbox sits beside it in LayoutControlGroup6, so disabling
 * the group never disables the checkbox.
 */
using DevExpress.XtraEditors;
using System.Windows.Forms;
using CalteBex;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_Tyro : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IOptionsBase
    {
        //UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // components is disposed only on an explicit Dispose call. base.Dispose still runs in
            // both cases so the base control releases its own resources.
            if (disposing && components is object)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Backing fields for the properties below that wire event handlers; the other controls use
        /// plain auto-properties.
        /// </summary>
        private SimpleButton _btnTyroVersion;
        private SimpleButton _btnTyroAdapter;
        private HyperLinkEdit _lnkTyroAdapterHelp;
        private HyperLinkEdit _lnkTyroMPHelp;
        private CheckEdit _TyroEnabledCheckbox;

        //Note: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var SuperToolTip1 = new DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem2 = new DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem2 = new DevExpress.Utils.ToolTipItem();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            TyroEnabledCheckbox = new DevExpress.XtraEditors.CheckEdit();
            lnkTyroAdapterHelp = new DevExpress.XtraEditors.HyperLinkEdit();
            lnkTyroMPHelp = new DevExpress.XtraEditors.HyperLinkEdit();
            btnTyroAdapter = new DevExpress.XtraEditors.SimpleButton();
            TyroTIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            TyroMIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            btnTyroVersion = new DevExpress.XtraEditors.SimpleButton();
            TyroSiteReferenceTextEdit = new DevExpress.XtraEditors.TextEdit();
            TextEdit3 = new DevExpress.XtraEditors.TextEdit();
            TextEdit2 = new DevExpress.XtraEditors.TextEdit();
            TextEdit1 = new DevExpress.XtraEditors.TextEdit();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            SimpleLabelItem2 = new DevExpress.XtraLayout.SimpleLabelItem();
            LayoutControlGroup5 = new DevExpress.XtraLayout.LayoutControlGroup();
            SimpleLabelItem3 = new DevExpress.XtraLayout.SimpleLabelItem();
            LayoutControlGroup6 = new DevExpress.XtraLayout.LayoutControlGroup();
            TyroLayoutGroup = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)TyroEnabledCheckbox.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lnkTyroAdapterHelp.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lnkTyroMPHelp.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TyroTIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TyroMIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TyroSiteReferenceTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TextEdit3.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TextEdit2.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TextEdit1.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)SimpleLabelItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)SimpleLabelItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)TyroLayoutGroup).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem11).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(TyroEnabledCheckbox);
            LayoutControl1.Controls.Add(lnkTyroAdapterHelp);
            LayoutControl1.Controls.Add(lnkTyroMPHelp);
            LayoutControl1.Controls.Add(btnTyroAdapter);
            LayoutControl1.Controls.Add(TyroTIDTextEdit);
            LayoutControl1.Controls.Add(TyroMIDTextEdit);
            LayoutControl1.Controls.Add(btnTyroVersion);
            LayoutControl1.Controls.Add(TyroSiteReferenceTextEdit);
            LayoutControl1.Controls.Add(TextEdit3);
            LayoutControl1.Controls.Add(TextEdit2);
            LayoutControl1.Controls.Add(TextEdit1);
            LayoutControl1.Dock = DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1173, 138, 521, 508);
            LayoutControl1.OptionsView.DrawAdornerLayer = DevExpress.Utils.DefaultBoolean.False;
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(578, 602);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // TyroEnabledCheckbox
            // 
            TyroEnabledCheckbox.Location = new System.Drawing.Point(24, 42);
            TyroEnabledCheckbox.Name = "TyroEnabledCheckbox";
            TyroEnabledCheckbox.Properties.Caption = "Tyro Enabled";
            TyroEnabledCheckbox.Size = new System.Drawing.Size(530, 19);
            TyroEnabledCheckbox.StyleController = LayoutControl1;
            TyroEnabledCheckbox.TabIndex = 13;
            // 
            // lnkTyroAdapterHelp
            // 
            lnkTyroAdapterHelp.EditValue = "Setting up Tyro Terminal Adapter";
            lnkTyroAdapterHelp.Location = new System.Drawing.Point(331, 89);
            lnkTyroAdapterHelp.Name = "lnkTyroAdapterHelp";
            lnkTyroAdapterHelp.Properties.Appearance.Options.UseTextOptions = true;
            lnkTyroAdapterHelp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far;
            lnkTyroAdapterHelp.Size = new System.Drawing.Size(223, 20);
            lnkTyroAdapterHelp.StyleController = LayoutControl1;
            lnkTyroAdapterHelp.TabIndex = 12;
            // 
            // lnkTyroMPHelp
            // 
            lnkTyroMPHelp.EditValue = "Setting up Tyro in Jallevio Allied";
            lnkTyroMPHelp.Location = new System.Drawing.Point(331, 65);
            lnkTyroMPHelp.Name = "lnkTyroMPHelp";
            lnkTyroMPHelp.Properties.Appearance.Options.UseTextOptions = true;
            lnkTyroMPHelp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far;
            lnkTyroMPHelp.Size = new System.Drawing.Size(223, 20);
            lnkTyroMPHelp.StyleController = LayoutControl1;
            lnkTyroMPHelp.TabIndex = 12;
            // 
            // btnTyroAdapter
            // 
            btnTyroAdapter.Location = new System.Drawing.Point(175, 185);
            btnTyroAdapter.Name = "btnTyroAdapter";
            btnTyroAdapter.Size = new System.Drawing.Size(152, 22);
            btnTyroAdapter.StyleController = LayoutControl1;
            btnTyroAdapter.TabIndex = 11;
            btnTyroAdapter.Text = "Tyro Adapter Control Panel...";
            // 
            // TyroTIDTextEdit
            // 
            TyroTIDTextEdit.Location = new System.Drawing.Point(235, 161);
            TyroTIDTextEdit.Name = "TyroTIDTextEdit";
            TyroTIDTextEdit.Properties.ReadOnly = true;
            TyroTIDTextEdit.Size = new System.Drawing.Size(92, 20);
            TyroTIDTextEdit.StyleController = LayoutControl1;
            TyroTIDTextEdit.TabIndex = 10;
            // 
            // TyroMIDTextEdit
            // 
            TyroMIDTextEdit.Location = new System.Drawing.Point(86, 161);
            TyroMIDTextEdit.Name = "TyroMIDTextEdit";
            TyroMIDTextEdit.Properties.ReadOnly = true;
            TyroMIDTextEdit.Size = new System.Drawing.Size(85, 20);
            TyroMIDTextEdit.StyleController = LayoutControl1;
            TyroMIDTextEdit.TabIndex = 9;
            // 
            // btnTyroVersion
            // 
            btnTyroVersion.Location = new System.Drawing.Point(24, 185);
            btnTyroVersion.Name = "btnTyroVersion";
            btnTyroVersion.Size = new System.Drawing.Size(71, 22);
            btnTyroVersion.StyleController = LayoutControl1;
            btnTyroVersion.TabIndex = 8;
            btnTyroVersion.Text = "Tyro Version";
            // 
            // TyroSiteReferenceTextEdit
            // 
            TyroSiteReferenceTextEdit.Location = new System.Drawing.Point(129, 137);
            TyroSiteReferenceTextEdit.Name = "TyroSiteReferenceTextEdit";
            TyroSiteReferenceTextEdit.Size = new System.Drawing.Size(198, 20);
            TyroSiteReferenceTextEdit.StyleController = LayoutControl1;
            ToolTipTitleItem2.Text = "Site Reference:";
            ToolTipItem2.LeftIndent = 6;
            ToolTipItem2.Text = "The Site Reference given to the Practice by Tyro to identify them on the Tyro syst" + "em";
            SuperToolTip1.Items.Add(ToolTipTitleItem2);
            SuperToolTip1.Items.Add(ToolTipItem2);
            TyroSiteReferenceTextEdit.SuperTip = SuperToolTip1;
            TyroSiteReferenceTextEdit.TabIndex = 7;
            // 
            // TextEdit3
            // 
            TextEdit3.EditValue = "5.0";
            TextEdit3.Location = new System.Drawing.Point(129, 113);
            TextEdit3.Name = "TextEdit3";
            TextEdit3.Properties.ReadOnly = true;
            TextEdit3.Size = new System.Drawing.Size(198, 20);
            TextEdit3.StyleController = LayoutControl1;
            TextEdit3.TabIndex = 6;
            // 
            // TextEdit2
            // 
            TextEdit2.EditValue = "Jallevio Allied";
            TextEdit2.Location = new System.Drawing.Point(129, 89);
            TextEdit2.Name = "TextEdit2";
            TextEdit2.Properties.ReadOnly = true;
            TextEdit2.Size = new System.Drawing.Size(198, 20);
            TextEdit2.StyleController = LayoutControl1;
            TextEdit2.TabIndex = 5;
            // 
            // TextEdit1
            // 
            TextEdit1.EditValue = "symeLin";
            TextEdit1.Location = new System.Drawing.Point(129, 65);
            TextEdit1.Name = "TextEdit1";
            TextEdit1.Properties.ReadOnly = true;
            TextEdit1.Size = new System.Drawing.Size(198, 20);
            TextEdit1.StyleController = LayoutControl1;
            TextEdit1.TabIndex = 4;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.False;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { EmptySpaceItem1, LayoutControlGroup4, LayoutControlGroup5, LayoutControlGroup6 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "Root";
            LayoutControlGroup1.Size = new System.Drawing.Size(578, 602);
            LayoutControlGroup1.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 329);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(558, 253);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup4
            // 
            LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { SimpleLabelItem2 });
            LayoutControlGroup4.Location = new System.Drawing.Point(0, 211);
            LayoutControlGroup4.Name = "LayoutControlGroup4";
            LayoutControlGroup4.Size = new System.Drawing.Size(558, 59);
            LayoutControlGroup4.Text = "Medicare Easyclaim";
            // 
            // SimpleLabelItem2
            // 
            SimpleLabelItem2.AllowHotTrack = false;
            SimpleLabelItem2.Location = new System.Drawing.Point(0, 0);
            SimpleLabelItem2.Name = "SimpleLabelItem2";
            SimpleLabelItem2.Size = new System.Drawing.Size(534, 17);
            SimpleLabelItem2.Text = "Coming soon: EasyClaim Settings";
            SimpleLabelItem2.TextSize = new System.Drawing.Size(168, 13);
            // 
            // LayoutControlGroup5
            // 
            LayoutControlGroup5.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { SimpleLabelItem3 });
            LayoutControlGroup5.Location = new System.Drawing.Point(0, 270);
            LayoutControlGroup5.Name = "LayoutControlGroup5";
            LayoutControlGroup5.Size = new System.Drawing.Size(558, 59);
            LayoutControlGroup5.Text = "Health Fund Claiming";
            // 
            // SimpleLabelItem3
            // 
            SimpleLabelItem3.AllowHotTrack = false;
            SimpleLabelItem3.Location = new System.Drawing.Point(0, 0);
            SimpleLabelItem3.Name = "SimpleLabelItem3";
            SimpleLabelItem3.Size = new System.Drawing.Size(534, 17);
            SimpleLabelItem3.Text = "Coming soon: Health Fund Settings";
            SimpleLabelItem3.TextSize = new System.Drawing.Size(168, 13);
            // 
            // LayoutControlGroup6
            // 
            LayoutControlGroup6.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { TyroLayoutGroup, LayoutControlItem11 });
            LayoutControlGroup6.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup6.Name = "LayoutControlGroup6";
            LayoutControlGroup6.Size = new System.Drawing.Size(558, 211);
            LayoutControlGroup6.Text = "Tyro EFTPOS Settings";
            // 
            // TyroLayoutGroup
            // 
            TyroLayoutGroup.CustomizationFormText = "Tyro Settings";
            TyroLayoutGroup.GroupBordersVisible = false;
            TyroLayoutGroup.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem2, LayoutControlItem4, LayoutControlItem3, EmptySpaceItem2, LayoutControlItem5, EmptySpaceItem3, LayoutControlItem6, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9, LayoutControlItem10 });
            TyroLayoutGroup.Location = new System.Drawing.Point(0, 23);
            TyroLayoutGroup.Name = "TyroLayoutGroup";
            TyroLayoutGroup.Size = new System.Drawing.Size(534, 146);
            TyroLayoutGroup.Text = "Tyro EFTPOS Settings";
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = TextEdit1;
            LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem1.MaxSize = new System.Drawing.Size(307, 24);
            LayoutControlItem1.MinSize = new System.Drawing.Size(307, 24);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(307, 24);
            LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem1.Text = "Vendor:";
            LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem1.TextSize = new System.Drawing.Size(100, 20);
            LayoutControlItem1.TextToControlDistance = 5;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = TextEdit2;
            LayoutControlItem2.Location = new System.Drawing.Point(0, 24);
            LayoutControlItem2.MaxSize = new System.Drawing.Size(307, 24);
            LayoutControlItem2.MinSize = new System.Drawing.Size(307, 24);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 1;
            LayoutControlItem2.Size = new System.Drawing.Size(307, 24);
            LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem2.Text = "Product Name:";
            LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem2.TextSize = new System.Drawing.Size(100, 20);
            LayoutControlItem2.TextToControlDistance = 5;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = TyroSiteReferenceTextEdit;
            LayoutControlItem4.Location = new System.Drawing.Point(0, 72);
            LayoutControlItem4.MaxSize = new System.Drawing.Size(307, 24);
            LayoutControlItem4.MinSize = new System.Drawing.Size(307, 24);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 2;
            LayoutControlItem4.Size = new System.Drawing.Size(307, 24);
            LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem4.Text = "Site Reference:";
            LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem4.TextSize = new System.Drawing.Size(100, 20);
            LayoutControlItem4.TextToControlDistance = 5;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = TextEdit3;
            LayoutControlItem3.Location = new System.Drawing.Point(0, 48);
            LayoutControlItem3.MaxSize = new System.Drawing.Size(307, 24);
            LayoutControlItem3.MinSize = new System.Drawing.Size(307, 24);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1;
            LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 1;
            LayoutControlItem3.Size = new System.Drawing.Size(307, 24);
            LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem3.Text = "Product Version:";
            LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem3.TextSize = new System.Drawing.Size(100, 20);
            LayoutControlItem3.TextToControlDistance = 5;
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.Location = new System.Drawing.Point(307, 48);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.OptionsTableLayoutItem.ColumnIndex = 1;
            EmptySpaceItem2.Size = new System.Drawing.Size(227, 98);
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = btnTyroVersion;
            LayoutControlItem5.Location = new System.Drawing.Point(0, 120);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(75, 26);
            LayoutControlItem5.Text = "Tyro Version";
            LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right;
            LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem5.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            EmptySpaceItem3.AllowHotTrack = false;
            EmptySpaceItem3.Location = new System.Drawing.Point(75, 120);
            EmptySpaceItem3.Name = "EmptySpaceItem3";
            EmptySpaceItem3.Size = new System.Drawing.Size(76, 26);
            EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = TyroMIDTextEdit;
            LayoutControlItem6.Location = new System.Drawing.Point(0, 96);
            LayoutControlItem6.MinSize = new System.Drawing.Size(1, 1);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new System.Drawing.Size(151, 24);
            LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem6.Text = "Default MID";
            LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            LayoutControlItem6.TextSize = new System.Drawing.Size(57, 13);
            LayoutControlItem6.TextToControlDistance = 5;
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = TyroTIDTextEdit;
            LayoutControlItem7.Location = new System.Drawing.Point(151, 96);
            LayoutControlItem7.MinSize = new System.Drawing.Size(109, 24);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new System.Drawing.Size(156, 24);
            LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem7.Text = "Default TID";
            LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            LayoutControlItem7.TextSize = new System.Drawing.Size(55, 13);
            LayoutControlItem7.TextToControlDistance = 5;
            // 
            // LayoutControlItem8
            // 
            LayoutControlItem8.Control = btnTyroAdapter;
            LayoutControlItem8.Location = new System.Drawing.Point(151, 120);
            LayoutControlItem8.Name = "LayoutControlItem8";
            LayoutControlItem8.Size = new System.Drawing.Size(156, 26);
            LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem8.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            LayoutControlItem9.Control = lnkTyroMPHelp;
            LayoutControlItem9.Location = new System.Drawing.Point(307, 0);
            LayoutControlItem9.Name = "LayoutControlItem9";
            LayoutControlItem9.Size = new System.Drawing.Size(227, 24);
            LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            LayoutControlItem10.Control = lnkTyroAdapterHelp;
            LayoutControlItem10.Location = new System.Drawing.Point(307, 24);
            LayoutControlItem10.Name = "LayoutControlItem10";
            LayoutControlItem10.Size = new System.Drawing.Size(227, 24);
            LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem10.TextVisible = false;
            // 
            // LayoutControlItem11
            // 
            LayoutControlItem11.Control = TyroEnabledCheckbox;
            LayoutControlItem11.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem11.Name = "LayoutControlItem11";
            LayoutControlItem11.Size = new System.Drawing.Size(534, 23);
            LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem11.TextVisible = false;
            // 
            // TyroOptions
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            Controls.Add(LayoutControl1);
            Name = "TyroOptions";
            Size = new System.Drawing.Size(578, 602);
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)TyroEnabledCheckbox.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)lnkTyroAdapterHelp.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)lnkTyroMPHelp.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)TyroTIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)TyroMIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)TyroSiteReferenceTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)TextEdit3.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)TextEdit2.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)TextEdit1.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup4).EndInit();
            ((System.ComponentModel.ISupportInitialize)SimpleLabelItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup5).EndInit();
            ((System.ComponentModel.ISupportInitialize)SimpleLabelItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup6).EndInit();
            ((System.ComponentModel.ISupportInitialize)TyroLayoutGroup).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem11).EndInit();
            ResumeLayout(false);
        }

        /// <summary>
        /// Root layout control; InitializeComponent adds every editor to it, sets
        /// LayoutControlGroup1 as its root and docks it to fill the control.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 { get; set; }

        /// <summary>
        /// The only editable text field; LoadSettings fills it and SaveSettings copies its value
        /// back.
        /// </summary>
        internal virtual TextEdit TyroSiteReferenceTextEdit { get; set; }

        /// <summary>
        /// TextEdit1 to TextEdit3 are read-only and show fixed text set in InitializeComponent; no
        /// code in this class reads them.
        /// </summary>
        internal virtual TextEdit TextEdit3 { get; set; }

        internal virtual TextEdit TextEdit2 { get; set; }

        internal virtual TextEdit TextEdit1 { get; set; }

        /// <summary>
        /// Holds every settings item except the enable checkbox. When the checkbox handler sets
        /// Enabled, the fields, buttons and help links are greyed out while the checkbox stays
        /// clickable.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup TyroLayoutGroup { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 { get; set; }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 { get; set; }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1 { get; set; }

        /// <summary>
        /// LayoutControlGroup4 and LayoutControlGroup5 each contain only a single label item.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4 { get; set; }

        internal virtual DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem2 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup5 { get; set; }

        internal virtual DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem3 { get; set; }

        /// <summary>
        /// MethodImpl Synchronized locks on the instance, so the get and set cannot interleave
        /// across threads. The setter detaches the click handler from the previous button before
        /// attaching it to the new one. Reassigning therefore never leaves the handler on two
        /// buttons or attached twice to one.
        /// </summary>
        internal virtual SimpleButton btnTyroVersion { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] get { return _btnTyroVersion; } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set
            {
                if (_btnTyroVersion is object)
                {
                    _btnTyroVersion.Click -= btnTyroVersion_Click;
                }

                _btnTyroVersion = value;
                if (_btnTyroVersion is object)
                {
                    _btnTyroVersion.Click += btnTyroVersion_Click;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 { get; set; }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3 { get; set; }

        /// <summary>
        /// TID and MID edits are read-only; LoadSettings fills them from My.MyApplication.MPS.
        /// </summary>
        internal virtual TextEdit TyroTIDTextEdit { get; set; }

        internal virtual TextEdit TyroMIDTextEdit { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 { get; set; }

        /// <summary>
        /// Same detach-then-attach pattern, wiring btnTyroAdapter_Click, which locates and launches
        /// the configuration program.
        /// </summary>
        internal virtual SimpleButton btnTyroAdapter { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] get { return _btnTyroAdapter; } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set
            {
                if (_btnTyroAdapter is object)
                {
                    _btnTyroAdapter.Click -= btnTyroAdapter_Click;
                }

                _btnTyroAdapter = value;
                if (_btnTyroAdapter is object)
                {
                    _btnTyroAdapter.Click += btnTyroAdapter_Click;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8 { get; set; }

        internal virtual HyperLinkEdit lnkTyroAdapterHelp { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] get { return _lnkTyroAdapterHelp; } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set
            {
                // A new delegate is built on every set. Removing it still detaches the earlier
                // one, because delegates compare equal when they share the same target and method.
                var openLinkEventArgs = new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(lnkTyroAdapterHelp_OpenLink);
                if (_lnkTyroAdapterHelp is object)
                {
                    _lnkTyroAdapterHelp.OpenLink -= openLinkEventArgs;
                }

                _lnkTyroAdapterHelp = value;
                if (_lnkTyroAdapterHelp is object)
                {
                    _lnkTyroAdapterHelp.OpenLink += openLinkEventArgs;
                }
            }
        }

        internal virtual HyperLinkEdit lnkTyroMPHelp { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] get { return _lnkTyroMPHelp; } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set
            {
                // Wires lnkTyroMPHelp_OpenLink the same way; the new delegate equals the one
                // attached earlier, so the removal succeeds.
                var openLinkEventArgs = new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(lnkTyroMPHelp_OpenLink);
                if (_lnkTyroMPHelp is object)
                {
                    _lnkTyroMPHelp.OpenLink -= openLinkEventArgs;
                }

                _lnkTyroMPHelp = value;
                if (_lnkTyroMPHelp is object)
                {
                    _lnkTyroMPHelp.OpenLink += openLinkEventArgs;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9 { get; set; }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10 { get; set; }

        internal virtual CheckEdit TyroEnabledCheckbox { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] get { return _TyroEnabledCheckbox; } [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set
            {
                // Wires the handler that enables or disables TyroLayoutGroup. Without this,
                // toggling the checkbox would leave the settings fields in their current state.
                var eventHandler = new System.EventHandler(TyroEnabledCheckbox_EditValueChanged);
                if (_TyroEnabledCheckbox is object)
                {
                    _TyroEnabledCheckbox.EditValueChanged -= eventHandler;
                }

                _TyroEnabledCheckbox = value;
                if (_TyroEnabledCheckbox is object)
                {
                    _TyroEnabledCheckbox.EditValueChanged += eventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup6 { get; set; }

        /// <summary>
        /// Places TyroEnabledCheckbox at the top of LayoutControlGroup6, outside TyroLayoutGroup.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11 { get; set; }
    }
}
