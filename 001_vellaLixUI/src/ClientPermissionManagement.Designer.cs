using System.ComponentModel;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.Xpo;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraLayout;
using DevExpress.XtraEditors.Controls;

namespace vellaLix.UI
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public class ClientPermissionManagement : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IClientPermissionManagement
	{

		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
			this.chk4019 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4022 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4021 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4020 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4010 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4009 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4008 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4007 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4006 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4005 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4004 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4003 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4002 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4001 = new DevExpress.XtraEditors.CheckEdit();
			this.chk4000 = new DevExpress.XtraEditors.CheckEdit();
			this.btnClear = new DevExpress.XtraEditors.SimpleButton();
			this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
			this.btnOK = new DevExpress.XtraEditors.SimpleButton();
			this.RoleLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
			this.xpcRoles = new DevExpress.Xpo.XPCollection(this.components);
			this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.RoleLookupEditLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup6 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup5 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup7 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
			this.xpcRolePermissions = new DevExpress.Xpo.XPCollection(this.components);
			this.xpcPermissions = new DevExpress.Xpo.XPCollection(this.components);
			((System.ComponentModel.ISupportInitialize) this.LayoutControl1).BeginInit();
			this.LayoutControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize) this.chk4019.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4022.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4021.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4020.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4010.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4009.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4008.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4007.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4006.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4005.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4004.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4003.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4002.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4001.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.chk4000.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.RoleLookUpEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.xpcRoles).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.RoleLookupEditLayoutItem).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem3).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.EmptySpaceItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem4).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup2).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem5).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup3).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem6).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem7).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup4).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem8).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem9).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup6).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem12).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem14).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem13).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup5).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem10).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem11).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup7).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem16).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem17).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem15).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem18).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.xpcRolePermissions).BeginInit();
			((System.ComponentModel.ISupportInitialize) this.xpcPermissions).BeginInit();
			this.SuspendLayout();
			//
			//LayoutControl1
			//
			this.LayoutControl1.Controls.Add(this.chk4019);
			this.LayoutControl1.Controls.Add(this.chk4022);
			this.LayoutControl1.Controls.Add(this.chk4021);
			this.LayoutControl1.Controls.Add(this.chk4020);
			this.LayoutControl1.Controls.Add(this.chk4010);
			this.LayoutControl1.Controls.Add(this.chk4009);
			this.LayoutControl1.Controls.Add(this.chk4008);
			this.LayoutControl1.Controls.Add(this.chk4007);
			this.LayoutControl1.Controls.Add(this.chk4006);
			this.LayoutControl1.Controls.Add(this.chk4005);
			this.LayoutControl1.Controls.Add(this.chk4004);
			this.LayoutControl1.Controls.Add(this.chk4003);
			this.LayoutControl1.Controls.Add(this.chk4002);
			this.LayoutControl1.Controls.Add(this.chk4001);
			this.LayoutControl1.Controls.Add(this.chk4000);
			this.LayoutControl1.Controls.Add(this.btnClear);
			this.LayoutControl1.Controls.Add(this.btnCancel);
			this.LayoutControl1.Controls.Add(this.btnOK);
			this.LayoutControl1.Controls.Add(this.RoleLookUpEdit);
			this.LayoutControl1.Dock = DockStyle.Fill;
			this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(851, 211, 250, 350);
			this.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = false;
			this.LayoutControl1.Root = this.LayoutControlGroup1;
			this.LayoutControl1.Size = new System.Drawing.Size(437, 554);
			this.LayoutControl1.TabIndex = 0;
			this.LayoutControl1.Text = "LayoutControl1";
			//
			//chk4019
			//
			this.chk4019.Location = new System.Drawing.Point(24, 426);
			this.chk4019.Name = "chk4019";
			this.chk4019.Properties.Caption = "No Access";
			this.chk4019.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4019.Properties.RadioGroupIndex = 2;
			this.chk4019.Size = new System.Drawing.Size(372, 19);
			this.chk4019.StyleController = this.LayoutControl1;
			this.chk4019.TabIndex = 23;
			this.chk4019.TabStop = false;
			//
			//chk4022
			//
			this.chk4022.Location = new System.Drawing.Point(24, 495);
			this.chk4022.Name = "chk4022";
			this.chk4022.Properties.Caption = "Can View List Open && Edit Own Documents (4022)";
			this.chk4022.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4022.Properties.RadioGroupIndex = 2;
			this.chk4022.Size = new System.Drawing.Size(372, 19);
			this.chk4022.StyleController = this.LayoutControl1;
			this.chk4022.TabIndex = 22;
			this.chk4022.TabStop = false;
			//
			//chk4021
			//
			this.chk4021.Location = new System.Drawing.Point(24, 472);
			this.chk4021.Name = "chk4021";
			this.chk4021.Properties.Caption = "Can View List Open && Edit All Documents (4021)";
			this.chk4021.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4021.Properties.RadioGroupIndex = 2;
			this.chk4021.Size = new System.Drawing.Size(372, 19);
			this.chk4021.StyleController = this.LayoutControl1;
			this.chk4021.TabIndex = 21;
			this.chk4021.TabStop = false;
			//
			//chk4020
			//
			this.chk4020.Location = new System.Drawing.Point(24, 449);
			this.chk4020.Name = "chk4020";
			this.chk4020.Properties.Caption = "Can View List of Documents && Add (4020)";
			this.chk4020.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4020.Properties.RadioGroupIndex = 2;
			this.chk4020.Size = new System.Drawing.Size(372, 19);
			this.chk4020.StyleController = this.LayoutControl1;
			this.chk4020.TabIndex = 20;
			this.chk4020.TabStop = false;
			//
			//chk4010
			//
			this.chk4010.Location = new System.Drawing.Point(24, 225);
			this.chk4010.Name = "chk4010";
			this.chk4010.Properties.Caption = "Edit Own Consultations && View All Other Consultations (4010)";
			this.chk4010.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4010.Size = new System.Drawing.Size(372, 19);
			this.chk4010.StyleController = this.LayoutControl1;
			this.chk4010.TabIndex = 19;
			//
			//chk4009
			//
			this.chk4009.Location = new System.Drawing.Point(212, 202);
			this.chk4009.Name = "chk4009";
			this.chk4009.Properties.Caption = "Edit (4009)";
			this.chk4009.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4009.Size = new System.Drawing.Size(184, 19);
			this.chk4009.StyleController = this.LayoutControl1;
			this.chk4009.TabIndex = 18;
			//
			//chk4008
			//
			this.chk4008.Location = new System.Drawing.Point(24, 202);
			this.chk4008.Name = "chk4008";
			this.chk4008.Properties.Caption = "View (4008)";
			this.chk4008.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4008.Size = new System.Drawing.Size(184, 19);
			this.chk4008.StyleController = this.LayoutControl1;
			this.chk4008.TabIndex = 17;
			//
			//chk4007
			//
			this.chk4007.Location = new System.Drawing.Point(212, 292);
			this.chk4007.Name = "chk4007";
			this.chk4007.Properties.Caption = "Edit (4007)";
			this.chk4007.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4007.Size = new System.Drawing.Size(184, 19);
			this.chk4007.StyleController = this.LayoutControl1;
			this.chk4007.TabIndex = 16;
			//
			//chk4006
			//
			this.chk4006.Location = new System.Drawing.Point(24, 292);
			this.chk4006.Name = "chk4006";
			this.chk4006.Properties.Caption = "View (4006)";
			this.chk4006.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4006.Size = new System.Drawing.Size(184, 19);
			this.chk4006.StyleController = this.LayoutControl1;
			this.chk4006.TabIndex = 15;
			//
			//chk4005
			//
			this.chk4005.Location = new System.Drawing.Point(212, 68);
			this.chk4005.Name = "chk4005";
			this.chk4005.Properties.Caption = "Edit (4005)";
			this.chk4005.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4005.Size = new System.Drawing.Size(184, 19);
			this.chk4005.StyleController = this.LayoutControl1;
			this.chk4005.TabIndex = 14;
			//
			//chk4004
			//
			this.chk4004.Location = new System.Drawing.Point(24, 68);
			this.chk4004.Name = "chk4004";
			this.chk4004.Properties.Caption = "View (4004)";
			this.chk4004.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4004.Size = new System.Drawing.Size(184, 19);
			this.chk4004.StyleController = this.LayoutControl1;
			this.chk4004.TabIndex = 13;
			//
			//chk4003
			//
			this.chk4003.Location = new System.Drawing.Point(212, 359);
			this.chk4003.Name = "chk4003";
			this.chk4003.Properties.Caption = "Edit (4003)";
			this.chk4003.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4003.Size = new System.Drawing.Size(184, 19);
			this.chk4003.StyleController = this.LayoutControl1;
			this.chk4003.TabIndex = 12;
			//
			//chk4002
			//
			this.chk4002.Location = new System.Drawing.Point(24, 359);
			this.chk4002.Name = "chk4002";
			this.chk4002.Properties.Caption = "View (4002)";
			this.chk4002.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4002.Size = new System.Drawing.Size(184, 19);
			this.chk4002.StyleController = this.LayoutControl1;
			this.chk4002.TabIndex = 11;
			//
			//chk4001
			//
			this.chk4001.Location = new System.Drawing.Point(212, 135);
			this.chk4001.Name = "chk4001";
			this.chk4001.Properties.Caption = "Edit (4001)";
			this.chk4001.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4001.Size = new System.Drawing.Size(184, 19);
			this.chk4001.StyleController = this.LayoutControl1;
			this.chk4001.TabIndex = 10;
			//
			//chk4000
			//
			this.chk4000.Location = new System.Drawing.Point(24, 135);
			this.chk4000.Name = "chk4000";
			this.chk4000.Properties.Caption = "View (4000)";
			this.chk4000.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard;
			this.chk4000.Size = new System.Drawing.Size(184, 19);
			this.chk4000.StyleController = this.LayoutControl1;
			this.chk4000.TabIndex = 9;
			//
			//btnClear
			//
			this.btnClear.Location = new System.Drawing.Point(12, 530);
			this.btnClear.Name = "btnClear";
			this.btnClear.Size = new System.Drawing.Size(79, 22);
			this.btnClear.StyleController = this.LayoutControl1;
			this.btnClear.TabIndex = 8;
			this.btnClear.Text = "Clear All";
			//
			//btnCancel
			//
			this.btnCancel.Location = new System.Drawing.Point(353, 530);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(55, 22);
			this.btnCancel.StyleController = this.LayoutControl1;
			this.btnCancel.TabIndex = 7;
			this.btnCancel.Text = "&Cancel";
			//
			//btnOK
			//
			this.btnOK.Location = new System.Drawing.Point(257, 530);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(92, 22);
			this.btnOK.StyleController = this.LayoutControl1;
			this.btnOK.TabIndex = 6;
			this.btnOK.Text = "&OK";
			//
			//RoleLookUpEdit
			//
			this.RoleLookUpEdit.Location = new System.Drawing.Point(36, 12);
			this.RoleLookUpEdit.Name = "RoleLookUpEdit";
			this.RoleLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.RoleLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {new DevExpress.XtraEditors.Controls.LookUpColumnInfo("RoleID", "Role ID", 58, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role", "Role", 31, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("IncludeInPractitionerList", "Include In Practitioner List", 135, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near)});
			this.RoleLookUpEdit.Properties.DataSource = this.xpcRoles;
			this.RoleLookUpEdit.Properties.DisplayMember = "Role";
			this.RoleLookUpEdit.Properties.NullText = "Select a Role...";
			this.RoleLookUpEdit.Properties.ValueMember = "RoleID";
			this.RoleLookUpEdit.Size = new System.Drawing.Size(372, 20);
			this.RoleLookUpEdit.StyleController = this.LayoutControl1;
			this.RoleLookUpEdit.TabIndex = 4;
			//
			//xpcRoles
			//
			this.xpcRoles.ObjectType = typeof(vellaLix.Data.Role);
			//
			//LayoutControlGroup1
			//
			this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
			this.LayoutControlGroup1.GroupBordersVisible = false;
			this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.RoleLookupEditLayoutItem, this.LayoutControlItem2, this.LayoutControlItem3, this.EmptySpaceItem1, this.LayoutControlItem4, this.LayoutControlGroup2, this.LayoutControlGroup3, this.LayoutControlGroup4, this.LayoutControlGroup6, this.LayoutControlGroup5, this.LayoutControlGroup7});
			this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup1.Name = "Root";
			this.LayoutControlGroup1.Size = new System.Drawing.Size(420, 564);
			this.LayoutControlGroup1.TextVisible = false;
			//
			//RoleLookupEditLayoutItem
			//
			this.RoleLookupEditLayoutItem.Control = this.RoleLookUpEdit;
			this.RoleLookupEditLayoutItem.Location = new System.Drawing.Point(0, 0);
			this.RoleLookupEditLayoutItem.Name = "RoleLookupEditLayoutItem";
			this.RoleLookupEditLayoutItem.Size = new System.Drawing.Size(400, 24);
			this.RoleLookupEditLayoutItem.Text = "Role";
			this.RoleLookupEditLayoutItem.TextSize = new System.Drawing.Size(21, 13);
			//
			//LayoutControlItem2
			//
			this.LayoutControlItem2.Control = this.btnOK;
			this.LayoutControlItem2.Location = new System.Drawing.Point(245, 518);
			this.LayoutControlItem2.Name = "LayoutControlItem2";
			this.LayoutControlItem2.Size = new System.Drawing.Size(96, 26);
			this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem2.TextVisible = false;
			//
			//LayoutControlItem3
			//
			this.LayoutControlItem3.Control = this.btnCancel;
			this.LayoutControlItem3.Location = new System.Drawing.Point(341, 518);
			this.LayoutControlItem3.Name = "LayoutControlItem3";
			this.LayoutControlItem3.Size = new System.Drawing.Size(59, 26);
			this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem3.TextVisible = false;
			//
			//EmptySpaceItem1
			//
			this.EmptySpaceItem1.AllowHotTrack = false;
			this.EmptySpaceItem1.Location = new System.Drawing.Point(83, 518);
			this.EmptySpaceItem1.Name = "EmptySpaceItem1";
			this.EmptySpaceItem1.Size = new System.Drawing.Size(162, 26);
			this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
			//
			//LayoutControlItem4
			//
			this.LayoutControlItem4.Control = this.btnClear;
			this.LayoutControlItem4.Location = new System.Drawing.Point(0, 518);
			this.LayoutControlItem4.Name = "LayoutControlItem4";
			this.LayoutControlItem4.Size = new System.Drawing.Size(83, 26);
			this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem4.TextVisible = false;
			//
			//LayoutControlGroup2
			//
			this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem5, this.LayoutControlItem1});
			this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 91);
			this.LayoutControlGroup2.Name = "LayoutControlGroup2";
			this.LayoutControlGroup2.Size = new System.Drawing.Size(400, 67);
			this.LayoutControlGroup2.Text = "All Client Demographics";
			//
			//LayoutControlItem5
			//
			this.LayoutControlItem5.Control = this.chk4000;
			this.LayoutControlItem5.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem5.Name = "LayoutControlItem5";
			this.LayoutControlItem5.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem5.TextVisible = false;
			//
			//LayoutControlItem1
			//
			this.LayoutControlItem1.Control = this.chk4001;
			this.LayoutControlItem1.Location = new System.Drawing.Point(188, 0);
			this.LayoutControlItem1.Name = "LayoutControlItem1";
			this.LayoutControlItem1.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem1.TextVisible = false;
			//
			//LayoutControlGroup3
			//
			this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem6, this.LayoutControlItem7});
			this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 315);
			this.LayoutControlGroup3.Name = "LayoutControlGroup3";
			this.LayoutControlGroup3.Size = new System.Drawing.Size(400, 67);
			this.LayoutControlGroup3.Text = "All Client History && All Consultations";
			//
			//LayoutControlItem6
			//
			this.LayoutControlItem6.Control = this.chk4002;
			this.LayoutControlItem6.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem6.Name = "LayoutControlItem6";
			this.LayoutControlItem6.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem6.TextVisible = false;
			//
			//LayoutControlItem7
			//
			this.LayoutControlItem7.Control = this.chk4003;
			this.LayoutControlItem7.Location = new System.Drawing.Point(188, 0);
			this.LayoutControlItem7.Name = "LayoutControlItem7";
			this.LayoutControlItem7.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem7.TextVisible = false;
			//
			//LayoutControlGroup4
			//
			this.LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem8, this.LayoutControlItem9});
			this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 24);
			this.LayoutControlGroup4.Name = "LayoutControlGroup4";
			this.LayoutControlGroup4.Size = new System.Drawing.Size(400, 67);
			this.LayoutControlGroup4.Text = "Own Client Demographics Only";
			//
			//LayoutControlItem8
			//
			this.LayoutControlItem8.Control = this.chk4004;
			this.LayoutControlItem8.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem8.Name = "LayoutControlItem8";
			this.LayoutControlItem8.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem8.TextVisible = false;
			//
			//LayoutControlItem9
			//
			this.LayoutControlItem9.Control = this.chk4005;
			this.LayoutControlItem9.Location = new System.Drawing.Point(188, 0);
			this.LayoutControlItem9.Name = "LayoutControlItem9";
			this.LayoutControlItem9.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem9.TextVisible = false;
			//
			//LayoutControlGroup6
			//
			this.LayoutControlGroup6.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem12, this.LayoutControlItem14, this.LayoutControlItem13});
			this.LayoutControlGroup6.Location = new System.Drawing.Point(0, 158);
			this.LayoutControlGroup6.Name = "LayoutControlGroup6";
			this.LayoutControlGroup6.Size = new System.Drawing.Size(400, 90);
			this.LayoutControlGroup6.Text = "Own Clients History && Own Consultations Only";
			//
			//LayoutControlItem12
			//
			this.LayoutControlItem12.Control = this.chk4008;
			this.LayoutControlItem12.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem12.Name = "LayoutControlItem12";
			this.LayoutControlItem12.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem12.TextVisible = false;
			//
			//LayoutControlItem14
			//
			this.LayoutControlItem14.Control = this.chk4010;
			this.LayoutControlItem14.Location = new System.Drawing.Point(0, 23);
			this.LayoutControlItem14.Name = "LayoutControlItem14";
			this.LayoutControlItem14.Size = new System.Drawing.Size(376, 23);
			this.LayoutControlItem14.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem14.TextVisible = false;
			//
			//LayoutControlItem13
			//
			this.LayoutControlItem13.Control = this.chk4009;
			this.LayoutControlItem13.Location = new System.Drawing.Point(188, 0);
			this.LayoutControlItem13.Name = "LayoutControlItem13";
			this.LayoutControlItem13.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem13.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem13.TextVisible = false;
			//
			//LayoutControlGroup5
			//
			this.LayoutControlGroup5.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem10, this.LayoutControlItem11});
			this.LayoutControlGroup5.Location = new System.Drawing.Point(0, 248);
			this.LayoutControlGroup5.Name = "LayoutControlGroup5";
			this.LayoutControlGroup5.Size = new System.Drawing.Size(400, 67);
			this.LayoutControlGroup5.Text = "Own Clients History && All Consultations";
			//
			//LayoutControlItem10
			//
			this.LayoutControlItem10.Control = this.chk4006;
			this.LayoutControlItem10.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem10.Name = "LayoutControlItem10";
			this.LayoutControlItem10.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem10.TextVisible = false;
			//
			//LayoutControlItem11
			//
			this.LayoutControlItem11.Control = this.chk4007;
			this.LayoutControlItem11.Location = new System.Drawing.Point(188, 0);
			this.LayoutControlItem11.Name = "LayoutControlItem11";
			this.LayoutControlItem11.Size = new System.Drawing.Size(188, 23);
			this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem11.TextVisible = false;
			//
			//LayoutControlGroup7
			//
			this.LayoutControlGroup7.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem16, this.LayoutControlItem17, this.LayoutControlItem15, this.LayoutControlItem18});
			this.LayoutControlGroup7.Location = new System.Drawing.Point(0, 382);
			this.LayoutControlGroup7.Name = "LayoutControlGroup7";
			this.LayoutControlGroup7.Size = new System.Drawing.Size(400, 136);
			this.LayoutControlGroup7.Text = "Documents, Email, SMS && Phone History";
			//
			//LayoutControlItem16
			//
			this.LayoutControlItem16.Control = this.chk4021;
			this.LayoutControlItem16.Location = new System.Drawing.Point(0, 46);
			this.LayoutControlItem16.Name = "LayoutControlItem16";
			this.LayoutControlItem16.Size = new System.Drawing.Size(376, 23);
			this.LayoutControlItem16.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem16.TextVisible = false;
			//
			//LayoutControlItem17
			//
			this.LayoutControlItem17.Control = this.chk4022;
			this.LayoutControlItem17.Location = new System.Drawing.Point(0, 69);
			this.LayoutControlItem17.Name = "LayoutControlItem17";
			this.LayoutControlItem17.Size = new System.Drawing.Size(376, 23);
			this.LayoutControlItem17.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem17.TextVisible = false;
			//
			//LayoutControlItem15
			//
			this.LayoutControlItem15.Control = this.chk4020;
			this.LayoutControlItem15.Location = new System.Drawing.Point(0, 23);
			this.LayoutControlItem15.Name = "LayoutControlItem15";
			this.LayoutControlItem15.Size = new System.Drawing.Size(376, 23);
			this.LayoutControlItem15.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem15.TextVisible = false;
			//
			//LayoutControlItem18
			//
			this.LayoutControlItem18.Control = this.chk4019;
			this.LayoutControlItem18.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem18.Name = "LayoutControlItem18";
			this.LayoutControlItem18.Size = new System.Drawing.Size(376, 23);
			this.LayoutControlItem18.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem18.TextVisible = false;
			//
			//xpcRolePermissions
			//
			this.xpcRolePermissions.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone;
			this.xpcRolePermissions.ObjectType = typeof(vellaLix.Data.RolePermissions);
			//
			//xpcPermissions
			//
			this.xpcPermissions.ObjectType = typeof(vellaLix.Data.Permissions);
			//
			//ClientPermissionManagement
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(437, 554);
			this.Controls.Add(this.LayoutControl1);
			this.Name = "ClientPermissionManagement";
			this.Text = "Client Permission Management";
			((System.ComponentModel.ISupportInitialize) this.LayoutControl1).EndInit();
			this.LayoutControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize) this.chk4019.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4022.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4021.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4020.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4010.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4009.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4008.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4007.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4006.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4005.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4004.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4003.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4002.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4001.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.chk4000.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize) this.RoleLookUpEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize) this.xpcRoles).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize) this.RoleLookupEditLayoutItem).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem2).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem3).EndInit();
			((System.ComponentModel.ISupportInitialize) this.EmptySpaceItem1).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem4).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup2).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem5).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem1).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup3).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem6).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem7).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup4).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem8).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem9).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup6).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem12).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem14).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem13).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup5).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem10).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem11).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlGroup7).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem16).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem17).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem15).EndInit();
			((System.ComponentModel.ISupportInitialize) this.LayoutControlItem18).EndInit();
			((System.ComponentModel.ISupportInitialize) this.xpcRolePermissions).EndInit();
			((System.ComponentModel.ISupportInitialize) this.xpcPermissions).EndInit();
			this.ResumeLayout(false);

		}
		private LayoutControl _LayoutControl1;

		internal virtual LayoutControl LayoutControl1
		{
			get {
				return _LayoutControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControl1 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup1;

		internal virtual LayoutControlGroup LayoutControlGroup1
		{
			get {
				return _LayoutControlGroup1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup1 = value;
			}
		}
		private LookUpEdit _RoleLookUpEdit;

		internal virtual LookUpEdit RoleLookUpEdit
		{
			get {
				return _RoleLookUpEdit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EditValueChangedEventHandler = RoleLookUpEdit_EditValueChanged;
				ChangingEventHandler EditValueChangingEventHandler = RoleLookUpEdit_EditValueChanging;
				if (_RoleLookUpEdit != null)
				{
					_RoleLookUpEdit.EditValueChanged -= EditValueChangedEventHandler;
					_RoleLookUpEdit.EditValueChanging -= EditValueChangingEventHandler;
				}
				_RoleLookUpEdit = value;
				if (_RoleLookUpEdit != null)
				{
					_RoleLookUpEdit.EditValueChanged += EditValueChangedEventHandler;
					_RoleLookUpEdit.EditValueChanging += EditValueChangingEventHandler;
				}
			}
		}
		private LayoutControlItem _RoleLookupEditLayoutItem;

		internal virtual LayoutControlItem RoleLookupEditLayoutItem
		{
			get {
				return _RoleLookupEditLayoutItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_RoleLookupEditLayoutItem = value;
			}
		}
		private XPCollection _xpcRolePermissions;

		internal virtual XPCollection xpcRolePermissions
		{
			get {
				return _xpcRolePermissions;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_xpcRolePermissions = value;
			}
		}
		private XPCollection _xpcPermissions;

		internal virtual XPCollection xpcPermissions
		{
			get {
				return _xpcPermissions;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_xpcPermissions = value;
			}
		}
		private XPCollection _xpcRoles;

		internal virtual XPCollection xpcRoles
		{
			get {
				return _xpcRoles;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_xpcRoles = value;
			}
		}
		private SimpleButton _btnCancel;

		internal virtual SimpleButton btnCancel
		{
			get {
				return _btnCancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler ClickEventHandler = btnCancel_Click;
				if (_btnCancel != null)
				{
					_btnCancel.Click -= ClickEventHandler;
				}
				_btnCancel = value;
				if (_btnCancel != null)
				{
					_btnCancel.Click += ClickEventHandler;
				}
			}
		}
		private SimpleButton _btnOK;

		internal virtual SimpleButton btnOK
		{
			get {
				return _btnOK;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler ClickEventHandler = btnOK_Click;
				if (_btnOK != null)
				{
					_btnOK.Click -= ClickEventHandler;
				}
				_btnOK = value;
				if (_btnOK != null)
				{
					_btnOK.Click += ClickEventHandler;
				}
			}
		}
		private LayoutControlItem _LayoutControlItem2;

		internal virtual LayoutControlItem LayoutControlItem2
		{
			get {
				return _LayoutControlItem2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem2 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem3;

		internal virtual LayoutControlItem LayoutControlItem3
		{
			get {
				return _LayoutControlItem3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem3 = value;
			}
		}
		private EmptySpaceItem _EmptySpaceItem1;

		internal virtual EmptySpaceItem EmptySpaceItem1
		{
			get {
				return _EmptySpaceItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_EmptySpaceItem1 = value;
			}
		}
		private SimpleButton _btnClear;

		internal virtual SimpleButton btnClear
		{
			get {
				return _btnClear;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler ClickEventHandler = btnClear_Click;
				if (_btnClear != null)
				{
					_btnClear.Click -= ClickEventHandler;
				}
				_btnClear = value;
				if (_btnClear != null)
				{
					_btnClear.Click += ClickEventHandler;
				}
			}
		}
		private LayoutControlItem _LayoutControlItem4;

		internal virtual LayoutControlItem LayoutControlItem4
		{
			get {
				return _LayoutControlItem4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem4 = value;
			}
		}
		private CheckEdit _chk4009;

		internal virtual CheckEdit chk4009
		{
			get {
				return _chk4009;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4009 = value;
			}
		}
		private CheckEdit _chk4008;

		internal virtual CheckEdit chk4008
		{
			get {
				return _chk4008;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4008 = value;
			}
		}
		private CheckEdit _chk4007;

		internal virtual CheckEdit chk4007
		{
			get {
				return _chk4007;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4007 = value;
			}
		}
		private CheckEdit _chk4006;

		internal virtual CheckEdit chk4006
		{
			get {
				return _chk4006;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4006 = value;
			}
		}
		private CheckEdit _chk4005;

		internal virtual CheckEdit chk4005
		{
			get {
				return _chk4005;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4005 = value;
			}
		}
		private CheckEdit _chk4004;

		internal virtual CheckEdit chk4004
		{
			get {
				return _chk4004;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4004 = value;
			}
		}
		private CheckEdit _chk4003;

		internal virtual CheckEdit chk4003
		{
			get {
				return _chk4003;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4003 = value;
			}
		}
		private CheckEdit _chk4002;

		internal virtual CheckEdit chk4002
		{
			get {
				return _chk4002;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4002 = value;
			}
		}
		private CheckEdit _chk4001;

		internal virtual CheckEdit chk4001
		{
			get {
				return _chk4001;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4001 = value;
			}
		}
		private CheckEdit _chk4000;

		internal virtual CheckEdit chk4000
		{
			get {
				return _chk4000;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4000 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem5;

		internal virtual LayoutControlItem LayoutControlItem5
		{
			get {
				return _LayoutControlItem5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem5 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem1;

		internal virtual LayoutControlItem LayoutControlItem1
		{
			get {
				return _LayoutControlItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem1 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem6;

		internal virtual LayoutControlItem LayoutControlItem6
		{
			get {
				return _LayoutControlItem6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem6 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem7;

		internal virtual LayoutControlItem LayoutControlItem7
		{
			get {
				return _LayoutControlItem7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem7 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem8;

		internal virtual LayoutControlItem LayoutControlItem8
		{
			get {
				return _LayoutControlItem8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem8 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem9;

		internal virtual LayoutControlItem LayoutControlItem9
		{
			get {
				return _LayoutControlItem9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem9 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem10;

		internal virtual LayoutControlItem LayoutControlItem10
		{
			get {
				return _LayoutControlItem10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem10 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem11;

		internal virtual LayoutControlItem LayoutControlItem11
		{
			get {
				return _LayoutControlItem11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem11 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem12;

		internal virtual LayoutControlItem LayoutControlItem12
		{
			get {
				return _LayoutControlItem12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem12 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem13;

		internal virtual LayoutControlItem LayoutControlItem13
		{
			get {
				return _LayoutControlItem13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem13 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup2;

		internal virtual LayoutControlGroup LayoutControlGroup2
		{
			get {
				return _LayoutControlGroup2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup2 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup3;

		internal virtual LayoutControlGroup LayoutControlGroup3
		{
			get {
				return _LayoutControlGroup3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup3 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup4;

		internal virtual LayoutControlGroup LayoutControlGroup4
		{
			get {
				return _LayoutControlGroup4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup4 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup5;

		internal virtual LayoutControlGroup LayoutControlGroup5
		{
			get {
				return _LayoutControlGroup5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup5 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup6;

		internal virtual LayoutControlGroup LayoutControlGroup6
		{
			get {
				return _LayoutControlGroup6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup6 = value;
			}
		}
		private CheckEdit _chk4010;

		internal virtual CheckEdit chk4010
		{
			get {
				return _chk4010;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4010 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem14;

		internal virtual LayoutControlItem LayoutControlItem14
		{
			get {
				return _LayoutControlItem14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem14 = value;
			}
		}
		private CheckEdit _chk4022;

		internal virtual CheckEdit chk4022
		{
			get {
				return _chk4022;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4022 = value;
			}
		}
		private CheckEdit _chk4021;

		internal virtual CheckEdit chk4021
		{
			get {
				return _chk4021;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4021 = value;
			}
		}
		private CheckEdit _chk4020;

		internal virtual CheckEdit chk4020
		{
			get {
				return _chk4020;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4020 = value;
			}
		}
		private LayoutControlGroup _LayoutControlGroup7;

		internal virtual LayoutControlGroup LayoutControlGroup7
		{
			get {
				return _LayoutControlGroup7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlGroup7 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem16;

		internal virtual LayoutControlItem LayoutControlItem16
		{
			get {
				return _LayoutControlItem16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem16 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem17;

		internal virtual LayoutControlItem LayoutControlItem17
		{
			get {
				return _LayoutControlItem17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem17 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem15;

		internal virtual LayoutControlItem LayoutControlItem15
		{
			get {
				return _LayoutControlItem15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem15 = value;
			}
		}
		private CheckEdit _chk4019;

		internal virtual CheckEdit chk4019
		{
			get {
				return _chk4019;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_chk4019 = value;
			}
		}
		private LayoutControlItem _LayoutControlItem18;

		internal virtual LayoutControlItem LayoutControlItem18
		{
			get {
				return _LayoutControlItem18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_LayoutControlItem18 = value;
			}
		}

		private vellaLix.MPPresenter.ClientPermissionManagementPresenter presenter;
		private XPCollection<vellaLix.Data.RolePermissions> _rolePermissions;

		public ClientPermissionManagement(int roleID)
		{
			InitializeComponent();
			this.Icon = vellaLix.UI.My.Resources.Resources.bpa;
			RoleID = roleID;
			presenter = new vellaLix.MPPresenter.ClientPermissionManagementPresenter(this);
		}

		public int RoleID
		{
			get {
				return Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(RoleLookUpEdit.EditValue);
			}
			set {
				RoleLookUpEdit.EditValue = value;
			}
		}

		public XPCollection<vellaLix.Data.Role> Roles
		{
			set {
				RoleLookUpEdit.Properties.DataSource = value;
			}
		}

		public XPCollection<vellaLix.Data.RolePermissions> RolePermissions
		{
			get {
				return _rolePermissions;
			}
			set {
				_rolePermissions = value;
				SetRolePermissions();
			}
		}

		private void RemoveHandlers()
		{
			chk4000.CheckedChanged -= chk4000_CheckedChanged;
			chk4001.CheckedChanged -= chk4001_CheckedChanged;
			chk4002.CheckedChanged -= chk4002_CheckedChanged;
			chk4003.CheckedChanged -= chk4003_CheckedChanged;
			chk4004.CheckedChanged -= chk4004_CheckedChanged;
			chk4005.CheckedChanged -= chk4005_CheckedChanged;
			chk4006.CheckedChanged -= chk4006_CheckedChanged;
			chk4007.CheckedChanged -= chk4007_CheckedChanged;
			chk4008.CheckedChanged -= chk4008_CheckedChanged;
			chk4009.CheckedChanged -= chk4009_CheckedChanged;
			chk4010.CheckedChanged -= chk4010_CheckedChanged;
			chk4020.CheckedChanged -= chk4020_CheckedChanged;
			chk4021.CheckedChanged -= chk4021_CheckedChanged;
			chk4022.CheckedChanged -= chk4022_CheckedChanged;
			chk4019.CheckedChanged -= chk4019_CheckedChanged;
		}

		private void AddHandlers()
		{
			chk4000.CheckedChanged += chk4000_CheckedChanged;
			chk4001.CheckedChanged += chk4001_CheckedChanged;
			chk4002.CheckedChanged += chk4002_CheckedChanged;
			chk4003.CheckedChanged += chk4003_CheckedChanged;
			chk4004.CheckedChanged += chk4004_CheckedChanged;
			chk4005.CheckedChanged += chk4005_CheckedChanged;
			chk4006.CheckedChanged += chk4006_CheckedChanged;
			chk4007.CheckedChanged += chk4007_CheckedChanged;
			chk4008.CheckedChanged += chk4008_CheckedChanged;
			chk4009.CheckedChanged += chk4009_CheckedChanged;
			chk4010.CheckedChanged += chk4010_CheckedChanged;
			chk4020.CheckedChanged += chk4020_CheckedChanged;
			chk4021.CheckedChanged += chk4021_CheckedChanged;
			chk4022.CheckedChanged += chk4022_CheckedChanged;
			chk4019.CheckedChanged += chk4019_CheckedChanged;
		}

		private void SetRolePermissions()
		{
			foreach (vellaLix.Data.RolePermissions rolePermission in RolePermissions)
			{
				UpdatePermissionList(rolePermission.Permissions.ID, rolePermission.Permitted);
			}
		}

		private void RoleLookUpEdit_EditValueChanged(object sender, EventArgs e)
		{
			if (presenter != null && RoleLookUpEdit.EditValue != null)
			{
				presenter.LoadRolePermissions();
			}
		}

		private bool HasChanges()
		{
			foreach (vellaLix.Data.RolePermissions rolePermission in RolePermissions)
			{
				switch (rolePermission.Permissions.ID)
				{
					case 4000: rolePermission.Permitted = chk4000.Checked; break;
					case 4001: rolePermission.Permitted = chk4001.Checked; break;
					case 4002: rolePermission.Permitted = chk4002.Checked; break;
					case 4003: rolePermission.Permitted = chk4003.Checked; break;
					case 4004: rolePermission.Permitted = chk4004.Checked; break;
					case 4005: rolePermission.Permitted = chk4005.Checked; break;
					case 4006: rolePermission.Permitted = chk4006.Checked; break;
					case 4007: rolePermission.Permitted = chk4007.Checked; break;
					case 4008: rolePermission.Permitted = chk4008.Checked; break;
					case 4009: rolePermission.Permitted = chk4009.Checked; break;
					case 4010: rolePermission.Permitted = chk4010.Checked; break;
					case 4020: rolePermission.Permitted = chk4020.Checked; break;
					case 4021: rolePermission.Permitted = chk4021.Checked; break;
					case 4022: rolePermission.Permitted = chk4022.Checked; break;
					case 4019: rolePermission.Permitted = chk4019.Checked; break;
				}
			}
			return presenter.HasChanges();
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			this.DialogResult = System.Windows.Forms.DialogResult.OK;
			if (HasChanges())
			{
				presenter.Update();
			}
			this.Close();
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			presenter.DiscardChanges();
			this.Close();
		}

		private void btnClear_Click(object sender, EventArgs e)
		{
			RemoveHandlers();
			UpdateCheckBoxes(true, false, true, false, true, false, true, false, true, false, true, false, true, false, true, false, true, false, true, false, true, false);
			chk4019.Checked = true;
			AddHandlers();
		}

		private void chk4000_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4000, chk4000.Checked);
		}

		private void chk4001_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4001, chk4001.Checked);
		}

		private void chk4002_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4002, chk4002.Checked);
		}

		private void chk4003_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4003, chk4003.Checked);
		}

		private void chk4004_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4004, chk4004.Checked);
		}

		private void chk4005_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4005, chk4005.Checked);
		}

		private void chk4006_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4006, chk4006.Checked);
		}

		private void chk4007_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4007, chk4007.Checked);
		}

		private void chk4008_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4008, chk4008.Checked);
		}

		private void chk4009_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4009, chk4009.Checked);
		}

		private void chk4010_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4010, chk4010.Checked);
		}

		private void chk4020_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4020, chk4020.Checked);
		}

		private void chk4021_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4021, chk4021.Checked);
		}

		private void chk4022_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4022, chk4022.Checked);
		}

		private void chk4019_CheckedChanged(object sender, EventArgs e)
		{
			UpdatePermissionList(4019, chk4019.Checked);
		}

		private static void SetCheckBox(CheckEdit checkBox, bool enabled, object isChecked)
		{
			checkBox.Enabled = enabled;
			if (isChecked != null)
			{
				checkBox.Checked = Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(isChecked);
			}
		}

		private void UpdateCheckBoxes(bool _4000Enabled, object _4000Checked, bool _4001Enabled, object _4001Checked, bool _4002Enabled, object _4002Checked, bool _4003Enabled, object _4003Checked, bool _4004Enabled, object _4004Checked, bool _4005Enabled, object _4005Checked, bool _4006Enabled, object _4006Checked, bool _4007Enabled, object _4007Checked, bool _4008Enabled, object _4008Checked, bool _4009Enabled, object _4009Checked, bool _4010Enabled, object _4010Checked)
		{
			SetCheckBox(chk4000, _4000Enabled, _4000Checked);
			SetCheckBox(chk4001, _4001Enabled, _4001Checked);
			SetCheckBox(chk4002, _4002Enabled, _4002Checked);
			SetCheckBox(chk4003, _4003Enabled, _4003Checked);
			SetCheckBox(chk4004, _4004Enabled, _4004Checked);
			SetCheckBox(chk4005, _4005Enabled, _4005Checked);
			SetCheckBox(chk4006, _4006Enabled, _4006Checked);
			SetCheckBox(chk4007, _4007Enabled, _4007Checked);
			SetCheckBox(chk4008, _4008Enabled, _4008Checked);
			SetCheckBox(chk4009, _4009Enabled, _4009Checked);
			SetCheckBox(chk4010, _4010Enabled, _4010Checked);
		}

		private void UpdatePermissionList(int PermissionID, bool isChecked)
		{
			RemoveHandlers();
			switch (PermissionID)
			{
				case 4000:
					if (isChecked)
						UpdateCheckBoxes(true, true, true, null, true, null, true, null, false, false, true, null, true, null, true, null, true, null, true, null, true, null);
					else
						UpdateCheckBoxes(true, false, false, false, false, false, false, false, false, false, true, null, true, null, true, null, true, null, true, null, true, null);
					break;
				case 4001:
					if (isChecked)
						UpdateCheckBoxes(false, true, true, true, true, null, true, null, false, false, false, false, false, false, true, null, true, null, true, null, true, null);
					else
						UpdateCheckBoxes(true, null, true, false, true, null, false, false, true, null, true, null, true, null, true, null, true, null, true, null, true, null);
					break;
				case 4002:
					if (isChecked)
						UpdateCheckBoxes(false, true, true, null, true, true, true, null, false, false, true, null, false, false, true, null, false, false, true, null, true, null);
					else
						UpdateCheckBoxes(true, null, true, null, true, false, false, false, false, null, true, null, true, null, true, null, true, null, true, null, true, null);
					break;
				case 4003:
					if (isChecked)
						UpdateCheckBoxes(false, true, false, true, false, true, true, true, false, false, false, false, false, false, false, false, false, false, false, false, false, null);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, false, true, null, true, null, true, null, true, null, true, null, true, null, true, null);
					break;
				case 4004:
					if (isChecked)
						UpdateCheckBoxes(true, false, true, false, true, false, true, false, true, true, true, null, true, null, true, null, true, null, true, null, true, null);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, false, false, false, false, false, false, false, false, false, false, false, false, false);
					break;
				case 4005:
					if (isChecked)
						UpdateCheckBoxes(false, false, false, false, false, false, false, false, false, true, true, true, true, null, true, null, true, null, true, null, true, null);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, null, false, false, false, false, false, false, false, false, false, false, false, false);
					break;
				case 4006:
					if (isChecked)
						UpdateCheckBoxes(false, false, false, false, false, false, false, false, false, true, true, null, true, true, true, null, false, false, false, false, false, false);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, null, true, null, true, false, true, null, true, null, true, null, true, null);
					break;
				case 4007:
					if (isChecked)
						UpdateCheckBoxes(true, null, false, false, true, null, false, false, false, true, false, true, false, true, true, true, false, false, false, false, false, false);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, false, false, false, true, null, true, null);
					break;
				case 4008:
					if (isChecked)
						UpdateCheckBoxes(false, false, false, false, false, false, false, false, false, true, false, false, false, false, false, false, true, true, true, null, true, null);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, false, false, false, false, false);
					break;
				case 4009:
					if (isChecked)
						UpdateCheckBoxes(false, false, false, false, false, false, false, false, false, true, false, true, false, false, false, false, false, true, true, true, true, null);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, false, true, null);
					break;
				case 4010:
					if (isChecked)
						UpdateCheckBoxes(false, false, false, false, false, false, false, false, false, true, false, true, false, false, false, false, false, true, false, false, true, true);
					else
						UpdateCheckBoxes(true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, null, true, false);
					break;
				case 4019:
					chk4019.Checked = isChecked;
					break;
				case 4020:
					chk4020.Checked = isChecked;
					break;
				case 4021:
					chk4021.Checked = isChecked;
					break;
				case 4022:
					chk4022.Checked = isChecked;
					break;
			}
			AddHandlers();
		}

		private void RoleLookUpEdit_EditValueChanging(object sender, ChangingEventArgs e)
		{
			if (presenter != null && RoleLookUpEdit.EditValue != null && HasChanges())
			{
				switch (XtraMessageBox.Show("Save Changes?", "Client Permissions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
				{
					case System.Windows.Forms.DialogResult.Yes:
						presenter.Update();
						return;
					case System.Windows.Forms.DialogResult.No:
						presenter.DiscardChanges();
						return;
				}
				e.Cancel = true;
			}
		}
	}

}
