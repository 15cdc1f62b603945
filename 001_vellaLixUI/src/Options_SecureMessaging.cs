/*
 * Settings page that edits three secure-messaging integrations, the groups built around
 * chkReferralNetActive, chkArgusActive and chkVelviTiaActive, plus an incoming-message folder and
 * a notification flag. LoadSettings copies values from the shared MyApplication.MPS settings
 * object, and one database option, into the editors. SaveSettings, reached through ApplyChanges,
 * copies them back. Between those two calls only the two folder pickers write anything: they store
 * their choice at once in MPS and the registry. Each Active check box enables or disables its
 * group's editors when toggled, and the Load handler applies the same rule from the stored
 * settings. Control properties wire their event handlers in their setters, so the handlers attach
 * when InitializeComponent assigns each control.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MPHL7;
using Nehta.VendorLibrary.HI;
using vellaLix.UI.My;
using vellaLix.UI.My.Resources;
using vellaLix.lib;
using vellaLix.MPPresenter;
using System.Data.SqlClient;
using CalteBex;

namespace vellaLix.UI
{
	/// <summary>
	/// Designer-built user control implementing IOptionsBase. InitializeComponent puts every editor
	/// into LayoutControl1, which holds a three-page tab group with the incoming-folder row and the
	/// notification row below it.
	/// </summary>
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public class Options_SecureMessaging : DevExpress.XtraEditors.XtraUserControl, IOptionsBase
	{
		//UserControl overrides dispose to clean up the component list.
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// components is disposed only on an explicit Dispose and only if something has
			// assigned it; the child controls are released by base.Dispose, which runs in both
			// cases.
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
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
			DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject2 = new DevExpress.Utils.SerializableAppearanceObject();
			DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject3 = new DevExpress.Utils.SerializableAppearanceObject();
			DevExpress.Utils.SuperToolTip superToolTip4 = new DevExpress.Utils.SuperToolTip();
			DevExpress.Utils.ToolTipTitleItem toolTipTitleItem5 = new DevExpress.Utils.ToolTipTitleItem();
			DevExpress.Utils.ToolTipItem toolTipItem6 = new DevExpress.Utils.ToolTipItem();
			this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
			this.grdServiceDetails = new DevExpress.XtraGrid.GridControl();
			this.gvServiceDetails = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.GridColumn2 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.txtSiteName = new DevExpress.XtraEditors.TextEdit();
			this.ControlNavigator1 = new DevExpress.XtraEditors.ControlNavigator();
			this.CapricornHTTPPortTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.CapricornServerAddressTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.MOUniversalIDTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.MONameSpaceIDTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.btnMedObjectsDropFolder = new DevExpress.XtraEditors.ButtonEdit();
			this.VelviTiaHelpHyperLinkEdit = new DevExpress.XtraEditors.HyperLinkEdit();
			this.chkVelviTiaActive = new DevExpress.XtraEditors.CheckEdit();
			this.ReferralNetPasswordTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ReferralNetUserIDTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ReferralNetHelpHyperLinkEdit = new DevExpress.XtraEditors.HyperLinkEdit();
			this.ArgusHelpHyperLinkEdit = new DevExpress.XtraEditors.HyperLinkEdit();
			this.ArgusServerPortTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ArgusServerHostnameTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ArgusClientUsernameTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ArgusClientPasswordTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.chkArgusActive = new DevExpress.XtraEditors.CheckEdit();
			this.TextEdit1 = new DevExpress.XtraEditors.ButtonEdit();
			this.TextEdit2 = new DevExpress.XtraEditors.ButtonEdit();
			this.chkReferralNetActive = new DevExpress.XtraEditors.CheckEdit();
			this.btnArgusTestConnection = new DevExpress.XtraEditors.SimpleButton();
			this.IncomingFolderButtonEdit = new DevExpress.XtraEditors.ButtonEdit();
			this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.TabbedControlGroup1 = new DevExpress.XtraLayout.TabbedControlGroup();
			this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlGroupReferralNet = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
			this.ReferralNetHelpLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.ReferralNetUserIDLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.ReferralNetPasswordLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.SimpleLabelItem1 = new DevExpress.XtraLayout.SimpleLabelItem();
			this.ReferralNetCertificateStatusLabel = new DevExpress.XtraLayout.SimpleLabelItem();
			this.SimpleLabelItem2 = new DevExpress.XtraLayout.SimpleLabelItem();
			this.ReferralNetCertificateStatus = new DevExpress.XtraLayout.SimpleLabelItem();
			this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlGroupArgus = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
			this.ArgusPasswordLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.ArgusDatabaseComputerNameLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroupVelviTia = new DevExpress.XtraLayout.LayoutControlGroup();
			this.VelviTiaActiveLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
			this.MOOutputFolderLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.MONamespaceIDLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.MOUniversalIDLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.CapricornServerLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.CapricornHTTPPortLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
			this.FolderBrowserDialog1 = new System.Windows.Forms.FolderBrowserDialog();
			this.OpenFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.chkNotifications = new DevExpress.XtraEditors.CheckEdit();
			this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
			this.btnUpdateArgusIDs = new DevExpress.XtraEditors.SimpleButton();
			this.LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
			this.LayoutControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.grdServiceDetails).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvServiceDetails).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtSiteName.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornHTTPPortTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornServerAddressTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MOUniversalIDTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MONameSpaceIDTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.btnMedObjectsDropFolder.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.VelviTiaHelpHyperLinkEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkVelviTiaActive.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetPasswordTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetHelpHyperLinkEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusHelpHyperLinkEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusServerPortTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusServerHostnameTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusClientUsernameTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusClientPasswordTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkArgusActive.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.TextEdit1.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.TextEdit2.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkReferralNetActive.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.IncomingFolderButtonEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupReferralNet).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetHelpLayoutControlItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDLayoutControlItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetPasswordLayoutControlItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetCertificateStatusLabel).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetCertificateStatus).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupArgus).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusPasswordLayoutControlItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusDatabaseComputerNameLayoutControlItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupVelviTia).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.VelviTiaActiveLayoutControlItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MOOutputFolderLayoutItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MONamespaceIDLayoutItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MOUniversalIDLayoutItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornServerLayoutItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornHTTPPortLayoutItem).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkNotifications.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).BeginInit();
			this.SuspendLayout();
			//
			//LayoutControl1
			//
			this.LayoutControl1.Controls.Add(this.grdServiceDetails);
			this.LayoutControl1.Controls.Add(this.ControlNavigator1);
			this.LayoutControl1.Controls.Add(this.txtSiteName);
			this.LayoutControl1.Controls.Add(this.CapricornHTTPPortTextEdit);
			this.LayoutControl1.Controls.Add(this.CapricornServerAddressTextEdit);
			this.LayoutControl1.Controls.Add(this.MOUniversalIDTextEdit);
			this.LayoutControl1.Controls.Add(this.MONameSpaceIDTextEdit);
			this.LayoutControl1.Controls.Add(this.btnMedObjectsDropFolder);
			this.LayoutControl1.Controls.Add(this.VelviTiaHelpHyperLinkEdit);
			this.LayoutControl1.Controls.Add(this.chkVelviTiaActive);
			this.LayoutControl1.Controls.Add(this.ReferralNetPasswordTextEdit);
			this.LayoutControl1.Controls.Add(this.ReferralNetUserIDTextEdit);
			this.LayoutControl1.Controls.Add(this.ReferralNetHelpHyperLinkEdit);
			this.LayoutControl1.Controls.Add(this.TextEdit1);
			this.LayoutControl1.Controls.Add(this.TextEdit2);
			this.LayoutControl1.Controls.Add(this.ArgusHelpHyperLinkEdit);
			this.LayoutControl1.Controls.Add(this.ArgusServerPortTextEdit);
			this.LayoutControl1.Controls.Add(this.ArgusServerHostnameTextEdit);
			this.LayoutControl1.Controls.Add(this.ArgusClientUsernameTextEdit);
			this.LayoutControl1.Controls.Add(this.ArgusClientPasswordTextEdit);
			this.LayoutControl1.Controls.Add(this.chkArgusActive);
			this.LayoutControl1.Controls.Add(this.chkReferralNetActive);
			this.LayoutControl1.Controls.Add(this.btnArgusTestConnection);
			this.LayoutControl1.Controls.Add(this.IncomingFolderButtonEdit);
			this.LayoutControl1.Controls.Add(this.chkNotifications);
			this.LayoutControl1.Controls.Add(this.btnUpdateArgusIDs);
			this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.LayoutControlItem11,
				this.LayoutControlItem7,
				this.LayoutControlItem10,
				this.LayoutControlItem9
			});
			this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControl1.Name = "LayoutControl1";
			this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1202, 411, 250, 350);
			this.LayoutControl1.Root = this.LayoutControlGroup1;
			this.LayoutControl1.Size = new System.Drawing.Size(424, 493);
			this.LayoutControl1.TabIndex = 0;
			this.LayoutControl1.Text = "LayoutControl1";
			//
			//grdServiceDetails
			//
			this.grdServiceDetails.Location = new System.Drawing.Point(31, 272);
			this.grdServiceDetails.MainView = this.gvServiceDetails;
			this.grdServiceDetails.Name = "grdServiceDetails";
			this.grdServiceDetails.Size = new System.Drawing.Size(362, 146);
			this.grdServiceDetails.TabIndex = 26;
			this.grdServiceDetails.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
				this.gvServiceDetails
			});
			//
			//gvServiceDetails
			//
			this.gvServiceDetails.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
				this.GridColumn2,
				this.GridColumn1
			});
			this.gvServiceDetails.GridControl = this.grdServiceDetails;
			this.gvServiceDetails.Name = "gvServiceDetails";
			this.gvServiceDetails.OptionsCustomization.AllowGroup = false;
			this.gvServiceDetails.OptionsView.ShowGroupPanel = false;
			//
			//GridColumn2
			//
			this.GridColumn2.Caption = "ServiceID";
			this.GridColumn2.Name = "GridColumn2";
			this.GridColumn2.Visible = true;
			this.GridColumn2.VisibleIndex = 0;
			this.GridColumn2.Width = 120;
			//
			//GridColumn1
			//
			this.GridColumn1.Caption = "Service Category";
			this.GridColumn1.Name = "GridColumn1";
			this.GridColumn1.Visible = true;
			this.GridColumn1.VisibleIndex = 1;
			this.GridColumn1.Width = 221;
			//
			//txtSiteName
			//
			this.txtSiteName.EditValue = "<Site Name>";
			this.txtSiteName.Location = new System.Drawing.Point(242, 100);
			this.txtSiteName.Name = "txtSiteName";
			this.txtSiteName.Size = new System.Drawing.Size(151, 20);
			this.txtSiteName.StyleController = this.LayoutControl1;
			this.txtSiteName.TabIndex = 23;
			//
			//ControlNavigator1
			//
			this.ControlNavigator1.Location = new System.Drawing.Point(95, 279);
			this.ControlNavigator1.Name = "ControlNavigator1";
			this.ControlNavigator1.Size = new System.Drawing.Size(234, 19);
			this.ControlNavigator1.StyleController = this.LayoutControl1;
			this.ControlNavigator1.TabIndex = 22;
			this.ControlNavigator1.Text = "ControlNavigator1";
			//
			//CapricornHTTPPortTextEdit
			//
			this.CapricornHTTPPortTextEdit.Location = new System.Drawing.Point(235, 95);
			this.CapricornHTTPPortTextEdit.Name = "CapricornHTTPPortTextEdit";
			this.CapricornHTTPPortTextEdit.Size = new System.Drawing.Size(165, 20);
			this.CapricornHTTPPortTextEdit.StyleController = this.LayoutControl1;
			this.CapricornHTTPPortTextEdit.TabIndex = 21;
			//
			//CapricornServerAddressTextEdit
			//
			this.CapricornServerAddressTextEdit.Location = new System.Drawing.Point(235, 71);
			this.CapricornServerAddressTextEdit.Name = "CapricornServerAddressTextEdit";
			this.CapricornServerAddressTextEdit.Size = new System.Drawing.Size(165, 20);
			this.CapricornServerAddressTextEdit.StyleController = this.LayoutControl1;
			this.CapricornServerAddressTextEdit.TabIndex = 20;
			//
			//MOUniversalIDTextEdit
			//
			this.MOUniversalIDTextEdit.Location = new System.Drawing.Point(235, 143);
			this.MOUniversalIDTextEdit.Name = "MOUniversalIDTextEdit";
			this.MOUniversalIDTextEdit.Size = new System.Drawing.Size(165, 20);
			this.MOUniversalIDTextEdit.StyleController = this.LayoutControl1;
			this.MOUniversalIDTextEdit.TabIndex = 19;
			//
			//MONameSpaceIDTextEdit
			//
			this.MONameSpaceIDTextEdit.Location = new System.Drawing.Point(235, 119);
			this.MONameSpaceIDTextEdit.Name = "MONameSpaceIDTextEdit";
			this.MONameSpaceIDTextEdit.Size = new System.Drawing.Size(165, 20);
			this.MONameSpaceIDTextEdit.StyleController = this.LayoutControl1;
			this.MONameSpaceIDTextEdit.TabIndex = 18;
			//
			//btnMedObjectsDropFolder
			//
			this.btnMedObjectsDropFolder.Location = new System.Drawing.Point(235, 167);
			this.btnMedObjectsDropFolder.Name = "btnMedObjectsDropFolder";
			this.btnMedObjectsDropFolder.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new EditorButton()
			});
			this.btnMedObjectsDropFolder.Size = new System.Drawing.Size(165, 20);
			this.btnMedObjectsDropFolder.StyleController = this.LayoutControl1;
			this.btnMedObjectsDropFolder.TabIndex = 16;
			//
			//VelviTiaHelpHyperLinkEdit
			//
			this.VelviTiaHelpHyperLinkEdit.EditValue = "VelviTia Configuration Help";
			this.VelviTiaHelpHyperLinkEdit.Location = new System.Drawing.Point(193, 47);
			this.VelviTiaHelpHyperLinkEdit.Name = "VelviTiaHelpHyperLinkEdit";
			this.VelviTiaHelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = true;
			this.VelviTiaHelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.VelviTiaHelpHyperLinkEdit.Properties.Caption = "VelviTia Configuration Help";
			this.VelviTiaHelpHyperLinkEdit.Size = new System.Drawing.Size(207, 20);
			this.VelviTiaHelpHyperLinkEdit.StyleController = this.LayoutControl1;
			this.VelviTiaHelpHyperLinkEdit.TabIndex = 15;
			//
			//chkVelviTiaActive
			//
			this.chkVelviTiaActive.Location = new System.Drawing.Point(24, 47);
			this.chkVelviTiaActive.Name = "chkVelviTiaActive";
			this.chkVelviTiaActive.Properties.Caption = "Active";
			this.chkVelviTiaActive.Size = new System.Drawing.Size(165, 19);
			this.chkVelviTiaActive.StyleController = this.LayoutControl1;
			this.chkVelviTiaActive.TabIndex = 14;
			//
			//ReferralNetPasswordTextEdit
			//
			this.ReferralNetPasswordTextEdit.Location = new System.Drawing.Point(240, 136);
			this.ReferralNetPasswordTextEdit.Name = "ReferralNetPasswordTextEdit";
			this.ReferralNetPasswordTextEdit.Properties.PasswordChar = '*';
			this.ReferralNetPasswordTextEdit.Size = new System.Drawing.Size(155, 20);
			this.ReferralNetPasswordTextEdit.StyleController = this.LayoutControl1;
			this.ReferralNetPasswordTextEdit.TabIndex = 13;
			//
			//ReferralNetUserIDTextEdit
			//
			this.ReferralNetUserIDTextEdit.Location = new System.Drawing.Point(240, 112);
			this.ReferralNetUserIDTextEdit.Name = "ReferralNetUserIDTextEdit";
			this.ReferralNetUserIDTextEdit.Size = new System.Drawing.Size(155, 20);
			this.ReferralNetUserIDTextEdit.StyleController = this.LayoutControl1;
			this.ReferralNetUserIDTextEdit.TabIndex = 12;
			//
			//ReferralNetHelpHyperLinkEdit
			//
			this.ReferralNetHelpHyperLinkEdit.EditValue = "ReferralNet Configuration Help";
			this.ReferralNetHelpHyperLinkEdit.Location = new System.Drawing.Point(194, 71);
			this.ReferralNetHelpHyperLinkEdit.Name = "ReferralNetHelpHyperLinkEdit";
			this.ReferralNetHelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = true;
			this.ReferralNetHelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.ReferralNetHelpHyperLinkEdit.Properties.Caption = "ReferralNet Configuration Help";
			this.ReferralNetHelpHyperLinkEdit.Size = new System.Drawing.Size(201, 20);
			this.ReferralNetHelpHyperLinkEdit.StyleController = this.LayoutControl1;
			this.ReferralNetHelpHyperLinkEdit.TabIndex = 11;
			//
			//ArgusHelpHyperLinkEdit
			//
			this.ArgusHelpHyperLinkEdit.EditValue = "";
			this.ArgusHelpHyperLinkEdit.Location = new System.Drawing.Point(194, 73);
			this.ArgusHelpHyperLinkEdit.Name = "ArgusHelpHyperLinkEdit";
			this.ArgusHelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = true;
			this.ArgusHelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.ArgusHelpHyperLinkEdit.Properties.Caption = "Argus Configuration Help";
			this.ArgusHelpHyperLinkEdit.Size = new System.Drawing.Size(199, 20);
			this.ArgusHelpHyperLinkEdit.StyleController = this.LayoutControl1;
			this.ArgusHelpHyperLinkEdit.TabIndex = 10;
			//
			//ArgusServerPortTextEdit
			//
			this.ArgusServerPortTextEdit.EditValue = "60000";
			this.ArgusServerPortTextEdit.Location = new System.Drawing.Point(242, 148);
			this.ArgusServerPortTextEdit.Name = "ArgusServerPortTextEdit";
			this.ArgusServerPortTextEdit.Size = new System.Drawing.Size(151, 20);
			this.ArgusServerPortTextEdit.StyleController = this.LayoutControl1;
			this.ArgusServerPortTextEdit.TabIndex = 9;
			//
			//ArgusServerHostnameTextEdit
			//
			this.ArgusServerHostnameTextEdit.EditValue = "localhost";
			this.ArgusServerHostnameTextEdit.Location = new System.Drawing.Point(242, 124);
			this.ArgusServerHostnameTextEdit.Name = "ArgusServerHostnameTextEdit";
			this.ArgusServerHostnameTextEdit.Size = new System.Drawing.Size(151, 20);
			this.ArgusServerHostnameTextEdit.StyleController = this.LayoutControl1;
			this.ArgusServerHostnameTextEdit.TabIndex = 9;
			//
			//ArgusClientUsernameTextEdit
			//
			this.ArgusClientUsernameTextEdit.EditValue = "argus";
			this.ArgusClientUsernameTextEdit.Location = new System.Drawing.Point(242, 172);
			this.ArgusClientUsernameTextEdit.Name = "ArgusClientUsernameTextEdit";
			this.ArgusClientUsernameTextEdit.Size = new System.Drawing.Size(151, 20);
			this.ArgusClientUsernameTextEdit.StyleController = this.LayoutControl1;
			this.ArgusClientUsernameTextEdit.TabIndex = 8;
			//
			//ArgusClientPasswordTextEdit
			//
			this.ArgusClientPasswordTextEdit.EditValue = "argus";
			this.ArgusClientPasswordTextEdit.Location = new System.Drawing.Point(242, 196);
			this.ArgusClientPasswordTextEdit.Name = "ArgusClientPasswordTextEdit";
			this.ArgusClientPasswordTextEdit.Properties.PasswordChar = '*';
			this.ArgusClientPasswordTextEdit.Size = new System.Drawing.Size(151, 20);
			this.ArgusClientPasswordTextEdit.StyleController = this.LayoutControl1;
			this.ArgusClientPasswordTextEdit.TabIndex = 8;
			//
			//chkArgusActive
			//
			this.chkArgusActive.Location = new System.Drawing.Point(33, 75);
			this.chkArgusActive.Name = "chkArgusActive";
			this.chkArgusActive.Properties.Caption = "Active";
			this.chkArgusActive.Size = new System.Drawing.Size(155, 19);
			this.chkArgusActive.StyleController = this.LayoutControl1;
			this.chkArgusActive.TabIndex = 6;
			//
			//TextEdit1
			//
			this.TextEdit1.EditValue = "<HPIO>";
			this.TextEdit1.Location = new System.Drawing.Point(230, 124);
			this.TextEdit1.Name = "TextEdit1";
			this.TextEdit1.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Resources.Search16, new DevExpress.Utils.KeyShortcut(Keys.None), serializableAppearanceObject1, "", null, null, true)
			});
			this.TextEdit1.Size = new System.Drawing.Size(163, 22);
			this.TextEdit1.StyleController = this.LayoutControl1;
			this.TextEdit1.TabIndex = 24;
			//
			//TextEdit2
			//
			this.TextEdit2.EditValue = "?@argus.com.au";
			this.TextEdit2.Location = new System.Drawing.Point(230, 150);
			this.TextEdit2.Name = "TextEdit2";
			this.TextEdit2.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Resources.Search16, new DevExpress.Utils.KeyShortcut(Keys.None), serializableAppearanceObject2, "", null, null, true)
			});
			this.TextEdit2.Size = new System.Drawing.Size(163, 22);
			this.TextEdit2.StyleController = this.LayoutControl1;
			this.TextEdit2.TabIndex = 25;
			//
			//chkReferralNetActive
			//
			this.chkReferralNetActive.Location = new System.Drawing.Point(29, 71);
			this.chkReferralNetActive.Name = "chkReferralNetActive";
			this.chkReferralNetActive.Properties.Caption = "Active";
			this.chkReferralNetActive.Size = new System.Drawing.Size(161, 19);
			this.chkReferralNetActive.StyleController = this.LayoutControl1;
			this.chkReferralNetActive.TabIndex = 5;
			//
			//btnArgusTestConnection
			//
			this.btnArgusTestConnection.Location = new System.Drawing.Point(24, 253);
			this.btnArgusTestConnection.Name = "btnArgusTestConnection";
			this.btnArgusTestConnection.Size = new System.Drawing.Size(376, 22);
			this.btnArgusTestConnection.StyleController = this.LayoutControl1;
			this.btnArgusTestConnection.TabIndex = 27;
			this.btnArgusTestConnection.Text = "Test Connection";
			//
			//IncomingFolderButtonEdit
			//
			this.IncomingFolderButtonEdit.Location = new System.Drawing.Point(223, 436);
			this.IncomingFolderButtonEdit.Name = "IncomingFolderButtonEdit";
			this.IncomingFolderButtonEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Resources.folder_next_16, new DevExpress.Utils.KeyShortcut(Keys.None), serializableAppearanceObject3, "", null, null, true)
			});
			this.IncomingFolderButtonEdit.Size = new System.Drawing.Size(189, 22);
			this.IncomingFolderButtonEdit.StyleController = this.LayoutControl1;
			toolTipTitleItem5.Appearance.Image = Resources.folder_next_16;
			toolTipTitleItem5.Appearance.Options.UseImage = true;
			toolTipTitleItem5.Image = Resources.folder_next_16;
			toolTipTitleItem5.Text = "Argus incoming messages";
			toolTipItem6.LeftIndent = 6;
			toolTipItem6.Text = "The location of the folder where Argus delivers incoming messages.";
			superToolTip4.Items.Add(toolTipTitleItem5);
			superToolTip4.Items.Add(toolTipItem6);
			this.IncomingFolderButtonEdit.SuperTip = superToolTip4;
			this.IncomingFolderButtonEdit.TabIndex = 28;
			//
			//LayoutControlItem11
			//
			this.LayoutControlItem11.Control = this.grdServiceDetails;
			this.LayoutControlItem11.Location = new System.Drawing.Point(0, 199);
			this.LayoutControlItem11.MinSize = new System.Drawing.Size(104, 150);
			this.LayoutControlItem11.Name = "LayoutControlItem11";
			this.LayoutControlItem11.Size = new System.Drawing.Size(366, 150);
			this.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem11.TextVisible = false;
			//
			//LayoutControlItem7
			//
			this.LayoutControlItem7.Control = this.ControlNavigator1;
			this.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopCenter;
			this.LayoutControlItem7.Location = new System.Drawing.Point(0, 232);
			this.LayoutControlItem7.Name = "LayoutControlItem7";
			this.LayoutControlItem7.Size = new System.Drawing.Size(380, 23);
			this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem7.TextVisible = false;
			//
			//LayoutControlItem10
			//
			this.LayoutControlItem10.Control = this.TextEdit2;
			this.LayoutControlItem10.Location = new System.Drawing.Point(0, 77);
			this.LayoutControlItem10.Name = "LayoutControlItem10";
			this.LayoutControlItem10.Size = new System.Drawing.Size(366, 26);
			this.LayoutControlItem10.Text = "Argus Email Address (Legacy)";
			this.LayoutControlItem10.TextSize = new System.Drawing.Size(186, 13);
			//
			//LayoutControlItem9
			//
			this.LayoutControlItem9.Control = this.TextEdit1;
			this.LayoutControlItem9.Location = new System.Drawing.Point(0, 51);
			this.LayoutControlItem9.Name = "LayoutControlItem9";
			this.LayoutControlItem9.Size = new System.Drawing.Size(366, 26);
			this.LayoutControlItem9.Text = "HPI-O";
			this.LayoutControlItem9.TextSize = new System.Drawing.Size(186, 13);
			//
			//LayoutControlGroup1
			//
			this.LayoutControlGroup1.CustomizationFormText = "Root";
			this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.EmptySpaceItem1,
				this.TabbedControlGroup1,
				this.LayoutControlItem13,
				this.LayoutControlItem14
			});
			this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup1.Name = "Root";
			this.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
			this.LayoutControlGroup1.Size = new System.Drawing.Size(424, 493);
			this.LayoutControlGroup1.TextVisible = false;
			//
			//EmptySpaceItem1
			//
			this.EmptySpaceItem1.AllowHotTrack = false;
			this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
			this.EmptySpaceItem1.Location = new System.Drawing.Point(0, 279);
			this.EmptySpaceItem1.Name = "EmptySpaceItem1";
			this.EmptySpaceItem1.Size = new System.Drawing.Size(404, 145);
			this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
			//
			//TabbedControlGroup1
			//
			this.TabbedControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.TabbedControlGroup1.Name = "TabbedControlGroup1";
			this.TabbedControlGroup1.SelectedTabPage = this.LayoutControlGroup3;
			this.TabbedControlGroup1.SelectedTabPageIndex = 1;
			this.TabbedControlGroup1.Size = new System.Drawing.Size(404, 279);
			this.TabbedControlGroup1.TabPages.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.LayoutControlGroup2,
				this.LayoutControlGroup3,
				this.LayoutControlGroupVelviTia
			});
			//
			//LayoutControlGroup2
			//
			this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.LayoutControlGroupReferralNet
			});
			this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup2.Name = "LayoutControlGroup2";
			this.LayoutControlGroup2.Size = new System.Drawing.Size(380, 232);
			this.LayoutControlGroup2.Text = "ReferralNet";
			//
			//LayoutControlGroupReferralNet
			//
			this.LayoutControlGroupReferralNet.CustomizationFormText = "ReferralNet (Site Certificate)";
			this.LayoutControlGroupReferralNet.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.LayoutControlItem1,
				this.ReferralNetHelpLayoutControlItem,
				this.ReferralNetUserIDLayoutControlItem,
				this.ReferralNetPasswordLayoutControlItem,
				this.SimpleLabelItem1,
				this.ReferralNetCertificateStatusLabel,
				this.SimpleLabelItem2,
				this.ReferralNetCertificateStatus
			});
			this.LayoutControlGroupReferralNet.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroupReferralNet.Name = "LayoutControlGroupReferralNet";
			this.LayoutControlGroupReferralNet.OptionsItemText.TextToControlDistance = 5;
			this.LayoutControlGroupReferralNet.Padding = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
			this.LayoutControlGroupReferralNet.Size = new System.Drawing.Size(380, 232);
			this.LayoutControlGroupReferralNet.Text = "ReferralNet (Site Certificate)";
			//
			//LayoutControlItem1
			//
			this.LayoutControlItem1.Control = this.chkReferralNetActive;
			this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
			this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem1.Name = "LayoutControlItem1";
			this.LayoutControlItem1.Size = new System.Drawing.Size(165, 24);
			this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem1.TextVisible = false;
			//
			//ReferralNetHelpLayoutControlItem
			//
			this.ReferralNetHelpLayoutControlItem.Control = this.ReferralNetHelpHyperLinkEdit;
			this.ReferralNetHelpLayoutControlItem.CustomizationFormText = "ReferralNetHelpLayoutControlItem";
			this.ReferralNetHelpLayoutControlItem.Location = new System.Drawing.Point(165, 0);
			this.ReferralNetHelpLayoutControlItem.Name = "ReferralNetHelpLayoutControlItem";
			this.ReferralNetHelpLayoutControlItem.Size = new System.Drawing.Size(205, 24);
			this.ReferralNetHelpLayoutControlItem.TextSize = new System.Drawing.Size(0, 0);
			this.ReferralNetHelpLayoutControlItem.TextVisible = false;
			//
			//ReferralNetUserIDLayoutControlItem
			//
			this.ReferralNetUserIDLayoutControlItem.Control = this.ReferralNetUserIDTextEdit;
			this.ReferralNetUserIDLayoutControlItem.CustomizationFormText = "ReferralNet UserID";
			this.ReferralNetUserIDLayoutControlItem.Location = new System.Drawing.Point(0, 41);
			this.ReferralNetUserIDLayoutControlItem.Name = "ReferralNetUserIDLayoutControlItem";
			this.ReferralNetUserIDLayoutControlItem.Size = new System.Drawing.Size(370, 24);
			this.ReferralNetUserIDLayoutControlItem.Text = "ReferralNet Account Name";
			this.ReferralNetUserIDLayoutControlItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//ReferralNetPasswordLayoutControlItem
			//
			this.ReferralNetPasswordLayoutControlItem.Control = this.ReferralNetPasswordTextEdit;
			this.ReferralNetPasswordLayoutControlItem.CustomizationFormText = "ReferralNet Password";
			this.ReferralNetPasswordLayoutControlItem.Location = new System.Drawing.Point(0, 65);
			this.ReferralNetPasswordLayoutControlItem.Name = "ReferralNetPasswordLayoutControlItem";
			this.ReferralNetPasswordLayoutControlItem.Size = new System.Drawing.Size(370, 24);
			this.ReferralNetPasswordLayoutControlItem.Text = "ReferralNet Password";
			this.ReferralNetPasswordLayoutControlItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//SimpleLabelItem1
			//
			this.SimpleLabelItem1.AllowHotTrack = false;
			this.SimpleLabelItem1.CustomizationFormText = "To enter an Individual Certificate, please use the \'User Administration\' tab";
			this.SimpleLabelItem1.Location = new System.Drawing.Point(0, 24);
			this.SimpleLabelItem1.Name = "SimpleLabelItem1";
			this.SimpleLabelItem1.Size = new System.Drawing.Size(370, 17);
			this.SimpleLabelItem1.Text = "To enter an Individual Certificate, please use the \'User Administration\' tab";
			this.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.SimpleLabelItem1.TextSize = new System.Drawing.Size(354, 13);
			this.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
			//
			//ReferralNetCertificateStatusLabel
			//
			this.ReferralNetCertificateStatusLabel.AllowHotTrack = false;
			this.ReferralNetCertificateStatusLabel.CustomizationFormText = "Certificate Status";
			this.ReferralNetCertificateStatusLabel.Location = new System.Drawing.Point(0, 89);
			this.ReferralNetCertificateStatusLabel.Name = "ReferralNetCertificateStatusLabel";
			this.ReferralNetCertificateStatusLabel.Size = new System.Drawing.Size(210, 17);
			this.ReferralNetCertificateStatusLabel.Text = "Certificate Status";
			this.ReferralNetCertificateStatusLabel.TextSize = new System.Drawing.Size(206, 13);
			//
			//SimpleLabelItem2
			//
			this.SimpleLabelItem2.AllowHotTrack = false;
			this.SimpleLabelItem2.CustomizationFormText = "To install a Certificate please go to the \"Certificates\" tab";
			this.SimpleLabelItem2.Location = new System.Drawing.Point(0, 106);
			this.SimpleLabelItem2.Name = "SimpleLabelItem2";
			this.SimpleLabelItem2.Size = new System.Drawing.Size(370, 97);
			this.SimpleLabelItem2.Text = "To install a Certificate please go to the \"Certificates\" tab";
			this.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.SimpleLabelItem2.TextSize = new System.Drawing.Size(270, 13);
			//
			//ReferralNetCertificateStatus
			//
			this.ReferralNetCertificateStatus.AllowHotTrack = false;
			this.ReferralNetCertificateStatus.CustomizationFormText = "Not Installed";
			this.ReferralNetCertificateStatus.Location = new System.Drawing.Point(210, 89);
			this.ReferralNetCertificateStatus.Name = "ReferralNetCertificateStatus";
			this.ReferralNetCertificateStatus.Size = new System.Drawing.Size(160, 17);
			this.ReferralNetCertificateStatus.Text = "Not Installed";
			this.ReferralNetCertificateStatus.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.ReferralNetCertificateStatus.TextSize = new System.Drawing.Size(61, 13);
			//
			//LayoutControlGroup3
			//
			this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.LayoutControlGroupArgus,
				this.LayoutControlItem12,
				this.LayoutControlItem15
			});
			this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup3.Name = "LayoutControlGroup3";
			this.LayoutControlGroup3.Size = new System.Drawing.Size(380, 232);
			this.LayoutControlGroup3.Text = "Argus Connect";
			//
			//LayoutControlGroupArgus
			//
			this.LayoutControlGroupArgus.CustomizationFormText = "Argus Connect";
			this.LayoutControlGroupArgus.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.LayoutControlItem2,
				this.ArgusPasswordLayoutControlItem,
				this.ArgusDatabaseComputerNameLayoutControlItem,
				this.LayoutControlItem3,
				this.LayoutControlItem5,
				this.LayoutControlItem6,
				this.LayoutControlItem8
			});
			this.LayoutControlGroupArgus.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroupArgus.Name = "LayoutControlGroupArgus";
			this.LayoutControlGroupArgus.OptionsItemText.TextToControlDistance = 5;
			this.LayoutControlGroupArgus.Padding = new DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4);
			this.LayoutControlGroupArgus.Size = new System.Drawing.Size(380, 180);
			this.LayoutControlGroupArgus.Text = "Argus Connect (Requires Argus V6 or above)";
			//
			//LayoutControlItem2
			//
			this.LayoutControlItem2.Control = this.chkArgusActive;
			this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
			this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem2.Name = "LayoutControlItem2";
			this.LayoutControlItem2.Size = new System.Drawing.Size(163, 27);
			this.LayoutControlItem2.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
			this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem2.TextVisible = false;
			//
			//ArgusPasswordLayoutControlItem
			//
			this.ArgusPasswordLayoutControlItem.Control = this.ArgusClientPasswordTextEdit;
			this.ArgusPasswordLayoutControlItem.CustomizationFormText = "Argus Password (SYSDBA)";
			this.ArgusPasswordLayoutControlItem.Location = new System.Drawing.Point(0, 123);
			this.ArgusPasswordLayoutControlItem.Name = "ArgusPasswordLayoutControlItem";
			this.ArgusPasswordLayoutControlItem.Size = new System.Drawing.Size(366, 24);
			this.ArgusPasswordLayoutControlItem.Text = "Argus Client Password * (default:argus)";
			this.ArgusPasswordLayoutControlItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//ArgusDatabaseComputerNameLayoutControlItem
			//
			this.ArgusDatabaseComputerNameLayoutControlItem.Control = this.ArgusServerHostnameTextEdit;
			this.ArgusDatabaseComputerNameLayoutControlItem.CustomizationFormText = "Argus Database Computer Name";
			this.ArgusDatabaseComputerNameLayoutControlItem.Location = new System.Drawing.Point(0, 51);
			this.ArgusDatabaseComputerNameLayoutControlItem.Name = "ArgusDatabaseComputerNameLayoutControlItem";
			this.ArgusDatabaseComputerNameLayoutControlItem.Size = new System.Drawing.Size(366, 24);
			this.ArgusDatabaseComputerNameLayoutControlItem.Text = "Argus Server Hostname (or IP) *";
			this.ArgusDatabaseComputerNameLayoutControlItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//LayoutControlItem3
			//
			this.LayoutControlItem3.Control = this.ArgusHelpHyperLinkEdit;
			this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
			this.LayoutControlItem3.Location = new System.Drawing.Point(163, 0);
			this.LayoutControlItem3.Name = "LayoutControlItem3";
			this.LayoutControlItem3.Size = new System.Drawing.Size(203, 27);
			this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem3.TextVisible = false;
			//
			//LayoutControlItem5
			//
			this.LayoutControlItem5.Control = this.ArgusServerPortTextEdit;
			this.LayoutControlItem5.Location = new System.Drawing.Point(0, 75);
			this.LayoutControlItem5.Name = "LayoutControlItem5";
			this.LayoutControlItem5.Size = new System.Drawing.Size(366, 24);
			this.LayoutControlItem5.Text = "Argus Server Port *";
			this.LayoutControlItem5.TextSize = new System.Drawing.Size(206, 13);
			//
			//LayoutControlItem6
			//
			this.LayoutControlItem6.Control = this.ArgusClientUsernameTextEdit;
			this.LayoutControlItem6.Location = new System.Drawing.Point(0, 99);
			this.LayoutControlItem6.Name = "LayoutControlItem6";
			this.LayoutControlItem6.Size = new System.Drawing.Size(366, 24);
			this.LayoutControlItem6.Text = "Argus Client Username * (default:argus)";
			this.LayoutControlItem6.TextSize = new System.Drawing.Size(206, 13);
			//
			//LayoutControlItem8
			//
			this.LayoutControlItem8.Control = this.txtSiteName;
			this.LayoutControlItem8.Location = new System.Drawing.Point(0, 27);
			this.LayoutControlItem8.Name = "LayoutControlItem8";
			this.LayoutControlItem8.Size = new System.Drawing.Size(366, 24);
			this.LayoutControlItem8.Text = "Site Name";
			this.LayoutControlItem8.TextSize = new System.Drawing.Size(206, 13);
			//
			//LayoutControlItem12
			//
			this.LayoutControlItem12.Control = this.btnArgusTestConnection;
			this.LayoutControlItem12.Location = new System.Drawing.Point(0, 206);
			this.LayoutControlItem12.Name = "LayoutControlItem12";
			this.LayoutControlItem12.Size = new System.Drawing.Size(380, 26);
			this.LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem12.TextVisible = false;
			//
			//LayoutControlGroupVelviTia
			//
			this.LayoutControlGroupVelviTia.CustomizationFormText = "VelviTia";
			this.LayoutControlGroupVelviTia.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
				this.VelviTiaActiveLayoutControlItem,
				this.LayoutControlItem4,
				this.MOOutputFolderLayoutItem,
				this.MONamespaceIDLayoutItem,
				this.MOUniversalIDLayoutItem,
				this.CapricornServerLayoutItem,
				this.CapricornHTTPPortLayoutItem
			});
			this.LayoutControlGroupVelviTia.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroupVelviTia.Name = "LayoutControlGroupVelviTia";
			this.LayoutControlGroupVelviTia.OptionsItemText.TextToControlDistance = 5;
			this.LayoutControlGroupVelviTia.Padding = new DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4);
			this.LayoutControlGroupVelviTia.Size = new System.Drawing.Size(380, 232);
			this.LayoutControlGroupVelviTia.Text = "VelviTia";
			//
			//VelviTiaActiveLayoutControlItem
			//
			this.VelviTiaActiveLayoutControlItem.Control = this.chkVelviTiaActive;
			this.VelviTiaActiveLayoutControlItem.CustomizationFormText = "VelviTiaActiveLayoutControlItem";
			this.VelviTiaActiveLayoutControlItem.Location = new System.Drawing.Point(0, 0);
			this.VelviTiaActiveLayoutControlItem.Name = "VelviTiaActiveLayoutControlItem";
			this.VelviTiaActiveLayoutControlItem.Size = new System.Drawing.Size(169, 24);
			this.VelviTiaActiveLayoutControlItem.TextSize = new System.Drawing.Size(0, 0);
			this.VelviTiaActiveLayoutControlItem.TextVisible = false;
			//
			//LayoutControlItem4
			//
			this.LayoutControlItem4.Control = this.VelviTiaHelpHyperLinkEdit;
			this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
			this.LayoutControlItem4.Location = new System.Drawing.Point(169, 0);
			this.LayoutControlItem4.Name = "LayoutControlItem4";
			this.LayoutControlItem4.Size = new System.Drawing.Size(211, 24);
			this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem4.TextVisible = false;
			//
			//MOOutputFolderLayoutItem
			//
			this.MOOutputFolderLayoutItem.Control = this.btnMedObjectsDropFolder;
			this.MOOutputFolderLayoutItem.CustomizationFormText = "Output folder...";
			this.MOOutputFolderLayoutItem.Location = new System.Drawing.Point(0, 120);
			this.MOOutputFolderLayoutItem.Name = "MOOutputFolderLayoutItem";
			this.MOOutputFolderLayoutItem.Size = new System.Drawing.Size(380, 112);
			this.MOOutputFolderLayoutItem.Text = "Output folder...";
			this.MOOutputFolderLayoutItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//MONamespaceIDLayoutItem
			//
			this.MONamespaceIDLayoutItem.Control = this.MONameSpaceIDTextEdit;
			this.MONamespaceIDLayoutItem.CustomizationFormText = "NameSpace ID";
			this.MONamespaceIDLayoutItem.Location = new System.Drawing.Point(0, 72);
			this.MONamespaceIDLayoutItem.Name = "MONamespaceIDLayoutItem";
			this.MONamespaceIDLayoutItem.Size = new System.Drawing.Size(380, 24);
			this.MONamespaceIDLayoutItem.Text = "NameSpace ID";
			this.MONamespaceIDLayoutItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//MOUniversalIDLayoutItem
			//
			this.MOUniversalIDLayoutItem.Control = this.MOUniversalIDTextEdit;
			this.MOUniversalIDLayoutItem.CustomizationFormText = "Universal ID";
			this.MOUniversalIDLayoutItem.Location = new System.Drawing.Point(0, 96);
			this.MOUniversalIDLayoutItem.Name = "MOUniversalIDLayoutItem";
			this.MOUniversalIDLayoutItem.Size = new System.Drawing.Size(380, 24);
			this.MOUniversalIDLayoutItem.Text = "Universal ID";
			this.MOUniversalIDLayoutItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//CapricornServerLayoutItem
			//
			this.CapricornServerLayoutItem.Control = this.CapricornServerAddressTextEdit;
			this.CapricornServerLayoutItem.CustomizationFormText = "Capricorn Server (name or IP Address)";
			this.CapricornServerLayoutItem.Location = new System.Drawing.Point(0, 24);
			this.CapricornServerLayoutItem.Name = "CapricornServerLayoutItem";
			this.CapricornServerLayoutItem.Size = new System.Drawing.Size(380, 24);
			this.CapricornServerLayoutItem.Text = "Capricorn Server (name or IP Address)";
			this.CapricornServerLayoutItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//CapricornHTTPPortLayoutItem
			//
			this.CapricornHTTPPortLayoutItem.Control = this.CapricornHTTPPortTextEdit;
			this.CapricornHTTPPortLayoutItem.CustomizationFormText = "Capricorn HTTP Port (Default:2511)";
			this.CapricornHTTPPortLayoutItem.Location = new System.Drawing.Point(0, 48);
			this.CapricornHTTPPortLayoutItem.Name = "CapricornHTTPPortLayoutItem";
			this.CapricornHTTPPortLayoutItem.Size = new System.Drawing.Size(380, 24);
			this.CapricornHTTPPortLayoutItem.Text = "Capricorn HTTP Port (Default:2511)";
			this.CapricornHTTPPortLayoutItem.TextSize = new System.Drawing.Size(206, 13);
			//
			//LayoutControlItem13
			//
			this.LayoutControlItem13.Control = this.IncomingFolderButtonEdit;
			this.LayoutControlItem13.Location = new System.Drawing.Point(0, 424);
			this.LayoutControlItem13.Name = "LayoutControlItem13";
			this.LayoutControlItem13.OptionsToolTip.ToolTip = "The folder where Argus Messenger drops incoming";
			this.LayoutControlItem13.Size = new System.Drawing.Size(404, 26);
			this.LayoutControlItem13.Text = "Incoming Message Folder";
			this.LayoutControlItem13.TextSize = new System.Drawing.Size(206, 13);
			//
			//OpenFileDialog1
			//
			this.OpenFileDialog1.FileName = "OpenFileDialog1";
			//
			//chkNotifications
			//
			this.chkNotifications.Location = new System.Drawing.Point(223, 462);
			this.chkNotifications.Name = "chkNotifications";
			this.chkNotifications.Properties.Caption = "";
			this.chkNotifications.Size = new System.Drawing.Size(189, 19);
			this.chkNotifications.StyleController = this.LayoutControl1;
			this.chkNotifications.TabIndex = 29;
			//
			//LayoutControlItem14
			//
			this.LayoutControlItem14.Control = this.chkNotifications;
			this.LayoutControlItem14.Location = new System.Drawing.Point(0, 450);
			this.LayoutControlItem14.Name = "LayoutControlItem14";
			this.LayoutControlItem14.Size = new System.Drawing.Size(404, 23);
			this.LayoutControlItem14.Text = "Notify on new message arrival.";
			this.LayoutControlItem14.TextSize = new System.Drawing.Size(206, 13);
			//
			//btnUpdateArgusIDs
			//
			this.btnUpdateArgusIDs.Location = new System.Drawing.Point(235, 227);
			this.btnUpdateArgusIDs.Name = "btnUpdateArgusIDs";
			this.btnUpdateArgusIDs.Size = new System.Drawing.Size(165, 22);
			this.btnUpdateArgusIDs.StyleController = this.LayoutControl1;
			this.btnUpdateArgusIDs.TabIndex = 30;
			this.btnUpdateArgusIDs.Text = "Update...";
			//
			//LayoutControlItem15
			//
			this.LayoutControlItem15.Control = this.btnUpdateArgusIDs;
			this.LayoutControlItem15.Location = new System.Drawing.Point(0, 180);
			this.LayoutControlItem15.Name = "LayoutControlItem15";
			this.LayoutControlItem15.Size = new System.Drawing.Size(380, 26);
			this.LayoutControlItem15.Text = "Update Argus Email (V5) to new ID\'s (V6/7)";
			this.LayoutControlItem15.TextSize = new System.Drawing.Size(206, 13);
			//
			//Options_SecureMessaging
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.LayoutControl1);
			this.Name = "Options_SecureMessaging";
			this.Size = new System.Drawing.Size(424, 493);
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
			this.LayoutControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.grdServiceDetails).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvServiceDetails).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtSiteName.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornHTTPPortTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornServerAddressTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MOUniversalIDTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MONameSpaceIDTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.btnMedObjectsDropFolder.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.VelviTiaHelpHyperLinkEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkVelviTiaActive.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetPasswordTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetHelpHyperLinkEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusHelpHyperLinkEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusServerPortTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusServerHostnameTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusClientUsernameTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusClientPasswordTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkArgusActive.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.TextEdit1.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.TextEdit2.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkReferralNetActive.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.IncomingFolderButtonEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupReferralNet).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetHelpLayoutControlItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDLayoutControlItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetPasswordLayoutControlItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetCertificateStatusLabel).EndInit();
			((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetCertificateStatus).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupArgus).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusPasswordLayoutControlItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusDatabaseComputerNameLayoutControlItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupVelviTia).EndInit();
			((System.ComponentModel.ISupportInitialize)this.VelviTiaActiveLayoutControlItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MOOutputFolderLayoutItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MONamespaceIDLayoutItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MOUniversalIDLayoutItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornServerLayoutItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.CapricornHTTPPortLayoutItem).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkNotifications.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).EndInit();
			this.ResumeLayout(false);
		}
		/// <summary>
		/// Root layout control. Every editor is added to its Controls, and the layout items, not
		/// the Location values set in InitializeComponent, decide where each editor appears.
		/// </summary>
		internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
		/// <summary>
		/// Root group ("Root"), holding the tab group, an empty filler, the incoming-folder row
		/// (LayoutControlItem13) and the notification row (LayoutControlItem14).
		/// </summary>
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
		/// <summary>
		/// Fills the space between the bottom of the tab group and the incoming-folder row.
		/// </summary>
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
		/// <summary>
		/// The folder handlers below each create their own new FolderBrowserDialog rather than
		/// using this instance.
		/// </summary>
		internal System.Windows.Forms.FolderBrowserDialog FolderBrowserDialog1;
		/// <summary>
		/// Backing field for chkArgusActive. Assign through the property, never to this field
		/// directly, or CheckedChanged will not be moved to the new control.
		/// </summary>
		internal DevExpress.XtraEditors.CheckEdit _chkArgusActive;
		internal DevExpress.XtraEditors.CheckEdit chkArgusActive {
			get { return _chkArgusActive; }
			set {
				// The handler is detached from the old control before the swap and attached to the
				// new one. Reassigning the control therefore never leaves the handler on a stale
				// control or subscribed twice.
				EventHandler eventHandler = chkArgusActive_CheckedChanged;
				if (_chkArgusActive != null) {
					_chkArgusActive.CheckedChanged -= eventHandler;
				}
				_chkArgusActive = value;
				if (_chkArgusActive != null) {
					_chkArgusActive.CheckedChanged += eventHandler;
				}
			}
		}
		/// <summary>
		/// Backing field for chkReferralNetActive, wired the same way as chkArgusActive.
		/// </summary>
		internal DevExpress.XtraEditors.CheckEdit _chkReferralNetActive;
		internal DevExpress.XtraEditors.CheckEdit chkReferralNetActive {
			get { return _chkReferralNetActive; }
			set {
				EventHandler eventHandler = chkReferralNetActive_CheckedChanged;
				if (_chkReferralNetActive != null) {
					_chkReferralNetActive.CheckedChanged -= eventHandler;
				}
				_chkReferralNetActive = value;
				if (_chkReferralNetActive != null) {
					_chkReferralNetActive.CheckedChanged += eventHandler;
				}
			}
		}
		/// <summary>
		/// Plain pass-through properties like this one carry no event wiring, so writing either the
		/// field or the property has the same effect.
		/// </summary>
		internal DevExpress.XtraEditors.TextEdit _ArgusClientPasswordTextEdit;
		internal DevExpress.XtraEditors.TextEdit ArgusClientPasswordTextEdit {
			get { return _ArgusClientPasswordTextEdit; }
			set { _ArgusClientPasswordTextEdit = value; }
		}
		internal System.Windows.Forms.OpenFileDialog _OpenFileDialog1;
		internal System.Windows.Forms.OpenFileDialog OpenFileDialog1 {
			get { return _OpenFileDialog1; }
			set { _OpenFileDialog1 = value; }
		}
		internal DevExpress.XtraEditors.HyperLinkEdit _ArgusHelpHyperLinkEdit;
		internal DevExpress.XtraEditors.HyperLinkEdit ArgusHelpHyperLinkEdit {
			get { return _ArgusHelpHyperLinkEdit; }
			set {
				// OpenLink is routed to ArgusHelpHyperLinkEdit_OpenLink, which ignores the
				// editor's own EditValue and opens a fixed help page.
				OpenLinkEventHandler openLinkEventHandler = ArgusHelpHyperLinkEdit_OpenLink;
				if (_ArgusHelpHyperLinkEdit != null) {
					_ArgusHelpHyperLinkEdit.OpenLink -= openLinkEventHandler;
				}
				_ArgusHelpHyperLinkEdit = value;
				if (_ArgusHelpHyperLinkEdit != null) {
					_ArgusHelpHyperLinkEdit.OpenLink += openLinkEventHandler;
				}
			}
		}
		internal DevExpress.XtraEditors.TextEdit _ArgusServerHostnameTextEdit;
		internal DevExpress.XtraEditors.TextEdit ArgusServerHostnameTextEdit {
			get { return _ArgusServerHostnameTextEdit; }
			set { _ArgusServerHostnameTextEdit = value; }
		}
		internal DevExpress.XtraEditors.HyperLinkEdit _ReferralNetHelpHyperLinkEdit;
		internal DevExpress.XtraEditors.HyperLinkEdit ReferralNetHelpHyperLinkEdit {
			get { return _ReferralNetHelpHyperLinkEdit; }
			set {
				OpenLinkEventHandler openLinkEventHandler = ReferralNetHelpHyperLinkEdit_OpenLink;
				if (_ReferralNetHelpHyperLinkEdit != null) {
					_ReferralNetHelpHyperLinkEdit.OpenLink -= openLinkEventHandler;
				}
				_ReferralNetHelpHyperLinkEdit = value;
				if (_ReferralNetHelpHyperLinkEdit != null) {
					_ReferralNetHelpHyperLinkEdit.OpenLink += openLinkEventHandler;
				}
			}
		}
		internal DevExpress.XtraEditors.TextEdit _ReferralNetPasswordTextEdit;
		internal DevExpress.XtraEditors.TextEdit ReferralNetPasswordTextEdit {
			get { return _ReferralNetPasswordTextEdit; }
			set { _ReferralNetPasswordTextEdit = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _ReferralNetUserIDTextEdit;
		internal DevExpress.XtraEditors.TextEdit ReferralNetUserIDTextEdit {
			get { return _ReferralNetUserIDTextEdit; }
			set { _ReferralNetUserIDTextEdit = value; }
		}
		internal DevExpress.XtraEditors.CheckEdit _chkVelviTiaActive;
		internal DevExpress.XtraEditors.CheckEdit chkVelviTiaActive {
			get { return _chkVelviTiaActive; }
			set {
				EventHandler eventHandler = chkVelviTiaActive_CheckedChanged;
				if (_chkVelviTiaActive != null) {
					_chkVelviTiaActive.CheckedChanged -= eventHandler;
				}
				_chkVelviTiaActive = value;
				if (_chkVelviTiaActive != null) {
					_chkVelviTiaActive.CheckedChanged += eventHandler;
				}
			}
		}
		/// <summary>
		/// Same wiring pattern as the other help links, routed to
		/// VelviTiaHelpHyperLinkEdit_OpenLink.
		/// </summary>
		internal DevExpress.XtraEditors.HyperLinkEdit _VelviTiaHelpHyperLinkEdit;
		internal DevExpress.XtraEditors.HyperLinkEdit VelviTiaHelpHyperLinkEdit {
			get { return _VelviTiaHelpHyperLinkEdit; }
			set {
				OpenLinkEventHandler openLinkEventHandler = VelviTiaHelpHyperLinkEdit_OpenLink;
				if (_VelviTiaHelpHyperLinkEdit != null) {
					_VelviTiaHelpHyperLinkEdit.OpenLink -= openLinkEventHandler;
				}
				_VelviTiaHelpHyperLinkEdit = value;
				if (_VelviTiaHelpHyperLinkEdit != null) {
					_VelviTiaHelpHyperLinkEdit.OpenLink += openLinkEventHandler;
				}
			}
		}
		internal DevExpress.XtraEditors.ButtonEdit _btnMedObjectsDropFolder;
		internal DevExpress.XtraEditors.ButtonEdit btnMedObjectsDropFolder {
			get { return _btnMedObjectsDropFolder; }
			set {
				// Clicking the editor's button opens the folder picker in
				// SelectVelviTiaDropFolder; typing into the text part does not call it.
				ButtonPressedEventHandler buttonPressedEventHandler = btnMedObjectsDropFolder_ButtonClick;
				if (_btnMedObjectsDropFolder != null) {
					_btnMedObjectsDropFolder.ButtonClick -= buttonPressedEventHandler;
				}
				_btnMedObjectsDropFolder = value;
				if (_btnMedObjectsDropFolder != null) {
					_btnMedObjectsDropFolder.ButtonClick += buttonPressedEventHandler;
				}
			}
		}
		internal DevExpress.XtraEditors.TextEdit _CapricornHTTPPortTextEdit;
		internal DevExpress.XtraEditors.TextEdit CapricornHTTPPortTextEdit {
			get { return _CapricornHTTPPortTextEdit; }
			set { _CapricornHTTPPortTextEdit = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _CapricornServerAddressTextEdit;
		internal DevExpress.XtraEditors.TextEdit CapricornServerAddressTextEdit {
			get { return _CapricornServerAddressTextEdit; }
			set { _CapricornServerAddressTextEdit = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _MOUniversalIDTextEdit;
		internal DevExpress.XtraEditors.TextEdit MOUniversalIDTextEdit {
			get { return _MOUniversalIDTextEdit; }
			set { _MOUniversalIDTextEdit = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _MONameSpaceIDTextEdit;
		internal DevExpress.XtraEditors.TextEdit MONameSpaceIDTextEdit {
			get { return _MONameSpaceIDTextEdit; }
			set { _MONameSpaceIDTextEdit = value; }
		}
		internal DevExpress.XtraLayout.TabbedControlGroup _TabbedControlGroup1;
		internal DevExpress.XtraLayout.TabbedControlGroup TabbedControlGroup1 {
			get { return _TabbedControlGroup1; }
			set { _TabbedControlGroup1 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup3;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3 {
			get { return _LayoutControlGroup3; }
			set { _LayoutControlGroup3 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroupArgus;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroupArgus {
			get { return _LayoutControlGroupArgus; }
			set { _LayoutControlGroupArgus = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 {
			get { return _LayoutControlItem2; }
			set { _LayoutControlItem2 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _ArgusPasswordLayoutControlItem;
		internal DevExpress.XtraLayout.LayoutControlItem ArgusPasswordLayoutControlItem {
			get { return _ArgusPasswordLayoutControlItem; }
			set { _ArgusPasswordLayoutControlItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _ArgusDatabaseComputerNameLayoutControlItem;
		internal DevExpress.XtraLayout.LayoutControlItem ArgusDatabaseComputerNameLayoutControlItem {
			get { return _ArgusDatabaseComputerNameLayoutControlItem; }
			set { _ArgusDatabaseComputerNameLayoutControlItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 {
			get { return _LayoutControlItem3; }
			set { _LayoutControlItem3 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2 {
			get { return _LayoutControlGroup2; }
			set { _LayoutControlGroup2 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroupReferralNet;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroupReferralNet {
			get { return _LayoutControlGroupReferralNet; }
			set { _LayoutControlGroupReferralNet = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 {
			get { return _LayoutControlItem1; }
			set { _LayoutControlItem1 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _ReferralNetHelpLayoutControlItem;
		internal DevExpress.XtraLayout.LayoutControlItem ReferralNetHelpLayoutControlItem {
			get { return _ReferralNetHelpLayoutControlItem; }
			set { _ReferralNetHelpLayoutControlItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _ReferralNetUserIDLayoutControlItem;
		internal DevExpress.XtraLayout.LayoutControlItem ReferralNetUserIDLayoutControlItem {
			get { return _ReferralNetUserIDLayoutControlItem; }
			set { _ReferralNetUserIDLayoutControlItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _ReferralNetPasswordLayoutControlItem;
		internal DevExpress.XtraLayout.LayoutControlItem ReferralNetPasswordLayoutControlItem {
			get { return _ReferralNetPasswordLayoutControlItem; }
			set { _ReferralNetPasswordLayoutControlItem = value; }
		}
		internal DevExpress.XtraLayout.SimpleLabelItem _SimpleLabelItem1;
		internal DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem1 {
			get { return _SimpleLabelItem1; }
			set { _SimpleLabelItem1 = value; }
		}
		internal DevExpress.XtraLayout.SimpleLabelItem _ReferralNetCertificateStatusLabel;
		internal DevExpress.XtraLayout.SimpleLabelItem ReferralNetCertificateStatusLabel {
			get { return _ReferralNetCertificateStatusLabel; }
			set { _ReferralNetCertificateStatusLabel = value; }
		}
		internal DevExpress.XtraLayout.SimpleLabelItem _SimpleLabelItem2;
		internal DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem2 {
			get { return _SimpleLabelItem2; }
			set { _SimpleLabelItem2 = value; }
		}
		internal DevExpress.XtraLayout.SimpleLabelItem _ReferralNetCertificateStatus;
		internal DevExpress.XtraLayout.SimpleLabelItem ReferralNetCertificateStatus {
			get { return _ReferralNetCertificateStatus; }
			set { _ReferralNetCertificateStatus = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroupVelviTia;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroupVelviTia {
			get { return _LayoutControlGroupVelviTia; }
			set { _LayoutControlGroupVelviTia = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _VelviTiaActiveLayoutControlItem;
		internal DevExpress.XtraLayout.LayoutControlItem VelviTiaActiveLayoutControlItem {
			get { return _VelviTiaActiveLayoutControlItem; }
			set { _VelviTiaActiveLayoutControlItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 {
			get { return _LayoutControlItem4; }
			set { _LayoutControlItem4 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _MOOutputFolderLayoutItem;
		internal DevExpress.XtraLayout.LayoutControlItem MOOutputFolderLayoutItem {
			get { return _MOOutputFolderLayoutItem; }
			set { _MOOutputFolderLayoutItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _MONamespaceIDLayoutItem;
		internal DevExpress.XtraLayout.LayoutControlItem MONamespaceIDLayoutItem {
			get { return _MONamespaceIDLayoutItem; }
			set { _MONamespaceIDLayoutItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _MOUniversalIDLayoutItem;
		internal DevExpress.XtraLayout.LayoutControlItem MOUniversalIDLayoutItem {
			get { return _MOUniversalIDLayoutItem; }
			set { _MOUniversalIDLayoutItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _CapricornServerLayoutItem;
		internal DevExpress.XtraLayout.LayoutControlItem CapricornServerLayoutItem {
			get { return _CapricornServerLayoutItem; }
			set { _CapricornServerLayoutItem = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _CapricornHTTPPortLayoutItem;
		internal DevExpress.XtraLayout.LayoutControlItem CapricornHTTPPortLayoutItem {
			get { return _CapricornHTTPPortLayoutItem; }
			set { _CapricornHTTPPortLayoutItem = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _ArgusServerPortTextEdit;
		internal DevExpress.XtraEditors.TextEdit ArgusServerPortTextEdit {
			get { return _ArgusServerPortTextEdit; }
			set { _ArgusServerPortTextEdit = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 {
			get { return _LayoutControlItem5; }
			set { _LayoutControlItem5 = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _ArgusClientUsernameTextEdit;
		internal DevExpress.XtraEditors.TextEdit ArgusClientUsernameTextEdit {
			get { return _ArgusClientUsernameTextEdit; }
			set { _ArgusClientUsernameTextEdit = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 {
			get { return _LayoutControlItem6; }
			set { _LayoutControlItem6 = value; }
		}
		/// <summary>
		/// Lives in LayoutControl1.HiddenItems through LayoutControlItem7, so it exists but is not
		/// shown on any page.
		/// </summary>
		internal DevExpress.XtraEditors.ControlNavigator _ControlNavigator1;
		internal DevExpress.XtraEditors.ControlNavigator ControlNavigator1 {
			get { return _ControlNavigator1; }
			set { _ControlNavigator1 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 {
			get { return _LayoutControlItem7; }
			set { _LayoutControlItem7 = value; }
		}
		internal DevExpress.XtraEditors.TextEdit _txtSiteName;
		internal DevExpress.XtraEditors.TextEdit txtSiteName {
			get { return _txtSiteName; }
			set { _txtSiteName = value; }
		}
		/// <summary>
		/// Shown only through LayoutControlItem9, which is in HiddenItems, so this editor and its
		/// "&lt;HPIO&gt;" placeholder stay off screen. No handler is wired to its search button.
		/// </summary>
		internal DevExpress.XtraEditors.ButtonEdit _TextEdit1;
		internal DevExpress.XtraEditors.ButtonEdit TextEdit1 {
			get { return _TextEdit1; }
			set { _TextEdit1 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8 {
			get { return _LayoutControlItem8; }
			set { _LayoutControlItem8 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9 {
			get { return _LayoutControlItem9; }
			set { _LayoutControlItem9 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem10;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10 {
			get { return _LayoutControlItem10; }
			set { _LayoutControlItem10 = value; }
		}
		/// <summary>
		/// Grid with ServiceID and Service Category columns. Its layout item, LayoutControlItem11,
		/// is hidden, and no data source is set in the code shown.
		/// </summary>
		internal DevExpress.XtraGrid.GridControl _grdServiceDetails;
		internal DevExpress.XtraGrid.GridControl grdServiceDetails {
			get { return _grdServiceDetails; }
			set { _grdServiceDetails = value; }
		}
		internal DevExpress.XtraGrid.Views.Grid.GridView _gvServiceDetails;
		internal DevExpress.XtraGrid.Views.Grid.GridView gvServiceDetails {
			get { return _gvServiceDetails; }
			set { _gvServiceDetails = value; }
		}
		internal DevExpress.XtraGrid.Columns.GridColumn _GridColumn2;
		internal DevExpress.XtraGrid.Columns.GridColumn GridColumn2 {
			get { return _GridColumn2; }
			set { _GridColumn2 = value; }
		}
		internal DevExpress.XtraGrid.Columns.GridColumn _GridColumn1;
		internal DevExpress.XtraGrid.Columns.GridColumn GridColumn1 {
			get { return _GridColumn1; }
			set { _GridColumn1 = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11 {
			get { return _LayoutControlItem11; }
			set { _LayoutControlItem11 = value; }
		}
		/// <summary>
		/// Hidden through LayoutControlItem10. Like TextEdit1, it is neither loaded nor saved by
		/// LoadSettings or SaveSettings.
		/// </summary>
		internal DevExpress.XtraEditors.ButtonEdit _TextEdit2;
		internal DevExpress.XtraEditors.ButtonEdit TextEdit2 {
			get { return _TextEdit2; }
			set { _TextEdit2 = value; }
		}
		internal DevExpress.XtraEditors.SimpleButton _btnArgusTestConnection;
		internal DevExpress.XtraEditors.SimpleButton btnArgusTestConnection {
			get { return _btnArgusTestConnection; }
			set {
				// Click runs btnArgusTestConnection_Click, which tests the connection using the
				// stored settings rather than the editors on this page.
				EventHandler eventHandler = btnArgusTestConnection_Click;
				if (_btnArgusTestConnection != null) {
					_btnArgusTestConnection.Click -= eventHandler;
				}
				_btnArgusTestConnection = value;
				if (_btnArgusTestConnection != null) {
					_btnArgusTestConnection.Click += eventHandler;
				}
			}
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem12;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12 {
			get { return _LayoutControlItem12; }
			set { _LayoutControlItem12 = value; }
		}
		internal DevExpress.XtraEditors.ButtonEdit _IncomingFolderButtonEdit;
		internal DevExpress.XtraEditors.ButtonEdit IncomingFolderButtonEdit {
			get { return _IncomingFolderButtonEdit; }
			set {
				// The ButtonClick handler has a different name from the control,
				// btnArgusIncomingFolder_ButtonClick; keep both in step when renaming either.
				ButtonPressedEventHandler buttonPressedEventHandler = btnArgusIncomingFolder_ButtonClick;
				if (_IncomingFolderButtonEdit != null) {
					_IncomingFolderButtonEdit.ButtonClick -= buttonPressedEventHandler;
				}
				_IncomingFolderButtonEdit = value;
				if (_IncomingFolderButtonEdit != null) {
					_IncomingFolderButtonEdit.ButtonClick += buttonPressedEventHandler;
				}
			}
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem13;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13 {
			get { return _LayoutControlItem13; }
			set { _LayoutControlItem13 = value; }
		}
		/// <summary>
		/// Maps to MPS.SecureMessageNotifications in LoadSettings and SaveSettings; it has no event
		/// handler.
		/// </summary>
		internal DevExpress.XtraEditors.CheckEdit _chkNotifications;
		internal DevExpress.XtraEditors.CheckEdit chkNotifications {
			get { return _chkNotifications; }
			set { _chkNotifications = value; }
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem14;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem14 {
			get { return _LayoutControlItem14; }
			set { _LayoutControlItem14 = value; }
		}
		internal DevExpress.XtraEditors.SimpleButton _btnUpdateArgusIDs;
		internal DevExpress.XtraEditors.SimpleButton btnUpdateArgusIDs {
			get { return _btnUpdateArgusIDs; }
			set {
				// Click runs btnUpdateArgusIDs_Click, which asks for confirmation before it
				// changes referrer data.
				EventHandler eventHandler = btnUpdateArgusIDs_Click;
				if (_btnUpdateArgusIDs != null) {
					_btnUpdateArgusIDs.Click -= eventHandler;
				}
				_btnUpdateArgusIDs = value;
				if (_btnUpdateArgusIDs != null) {
					_btnUpdateArgusIDs.Click += eventHandler;
				}
			}
		}
		internal DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem15;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem15 {
			get { return _LayoutControlItem15; }
			set { _LayoutControlItem15 = value; }
		}
		#region Fields

		/// <summary>
		/// The hosting OptionsView, supplied to the constructor and exposed through MyOptionsView.
		/// </summary>
		private OptionsView _MyOptionsView;
		#endregion

		#region Form Stuff

		/// <summary>
		/// Runs once, when the control first loads. It disables editors according to the flags
		/// already stored in MPS, not the check boxes, so it relies on the stored and displayed
		/// values matching. For the Argus group only the hostname and password editors are
		/// affected; port and username stay enabled, matching chkArgusActive_CheckedChanged.
		/// </summary>
		private void SecureMessaging_Load(System.Object sender, System.EventArgs e)
		{
			if (!MyApplication.MPS.ReferralNetActive) {
				ReferralNetPasswordLayoutControlItem.Control.Enabled = false;
				ReferralNetUserIDLayoutControlItem.Control.Enabled = false;
			}
			if (!MyApplication.MPS.ArgusActive) {
				ArgusDatabaseComputerNameLayoutControlItem.Control.Enabled = false;
				ArgusPasswordLayoutControlItem.Control.Enabled = false;
			}
			if (!MyApplication.MPS.VelviTiaActive) {
				CapricornHTTPPortLayoutItem.Control.Enabled = false;
				MONamespaceIDLayoutItem.Control.Enabled = false;
				MOUniversalIDLayoutItem.Control.Enabled = false;
				CapricornServerLayoutItem.Control.Enabled = false;
				MOOutputFolderLayoutItem.Control.Enabled = false;
			}

			// Has no effect until ReferralNetCertificateThumbprint has been set, so the label
			// keeps its designer text "Not Installed" unless a caller sets the thumbprint before
			// Load.
			RefreshRefNetCertStatus();
		}

		/// <summary>
		/// Opens a fixed help page through the shell's default handler. If that throws, a warning
		/// shows the address so the user can type it in manually; the exception itself is not
		/// shown.
		/// </summary>
		private void ArgusHelpHyperLinkEdit_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
		{
			try {
				Process.Start("http://helpv5.clinicsuite.example/OptArgus.htm");
			} catch (Exception ex) {
				MessageBox.Show("ClinicSuite was Unable to start your web browser to visit the site http://helpv5.clinicsuite.example/OptArgus.htm" + Constants.vbCrLf + "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}
		}

		/// <summary>
		/// Same pattern as ArgusHelpHyperLinkEdit_OpenLink, with the ReferralNet help page.
		/// </summary>
		private void ReferralNetHelpHyperLinkEdit_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
		{
			try {
				Process.Start("http://helpv5.clinicsuite.example/OptReferralNet.htm");
			} catch (Exception ex) {
				MessageBox.Show("ClinicSuite was Unable to start your web browser to visit the site http://helpv5.clinicsuite.example/OptReferralNet.htm" + Constants.vbCrLf + "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}
		}

		/// <summary>
		/// Same pattern again, for the VelviTia help page.
		/// </summary>
		private void VelviTiaHelpHyperLinkEdit_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
		{
			try {
				Process.Start("http://helpv5.clinicsuite.example/OptMedicalObject.htm");
			} catch (Exception ex) {
				MessageBox.Show("ClinicSuite was Unable to start your web browser to visit the site http://helpv5.clinicsuite.example/OptMedicalObject.htm" + Constants.vbCrLf + "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning);

			}
		}

		/// <summary>
		/// Runs both on a user click and whenever a change of EditValue, as in LoadSettings, flips
		/// the check state. Checked true enables the hostname and password editors and false
		/// disables them.
		/// </summary>
		private void chkArgusActive_CheckedChanged(object sender, EventArgs e)
		{
			bool enabled = chkArgusActive.Checked;
			ArgusDatabaseComputerNameLayoutControlItem.Control.Enabled = enabled;
			ArgusPasswordLayoutControlItem.Control.Enabled = enabled;
		}

		/// <summary>
		/// Enables or disables the ReferralNet account name and password editors together,
		/// following the check box.
		/// </summary>
		private void chkReferralNetActive_CheckedChanged(object sender, EventArgs e)
		{
			bool enabled = chkReferralNetActive.Checked;
			ReferralNetPasswordLayoutControlItem.Control.Enabled = enabled;
			ReferralNetUserIDLayoutControlItem.Control.Enabled = enabled;
		}

		/// <summary>
		/// Thin wrapper, so the folder selection can be called without button event arguments.
		/// </summary>
		private void btnMedObjectsDropFolder_ButtonClick(object sender, ButtonPressedEventArgs e)
		{
			SelectVelviTiaDropFolder();
		}

		/// <summary>
		/// Creates a fresh dialog on each call. If the dialog is cancelled, or returns an empty
		/// path, the editor, MPS and the registry are all left unchanged.
		/// </summary>
		private void SelectVelviTiaDropFolder()
		{
			FolderBrowserDialog fbd = new FolderBrowserDialog();
			if (fbd.ShowDialog() == DialogResult.OK) {
				if (fbd.SelectedPath.Length > 0) {
					btnMedObjectsDropFolder.Text = fbd.SelectedPath;
					// The settings object and the registry key "VelviTiaDropFolder" are both
					// updated. SaveSettings later writes the editor's EditValue over the settings
					// value again.
					MyApplication.MPS.VelviTiaDropFolder = fbd.SelectedPath;
					MPSettings.SetRegistryValue("VelviTiaDropFolder", fbd.SelectedPath);

				}
			}
		}

		#endregion

		/// <summary>
		/// Assigning the three Active flags can raise their CheckedChanged handlers. Loading can
		/// therefore enable or disable editors and, through chkVelviTiaActive, call into MainForm.
		/// The database option is read last and passes "Not Set" as the default value for
		/// ArgusSiteName.
		/// </summary>
		public void LoadSettings()
		{
			MPSettings S = MyApplication.MPS;

			chkReferralNetActive.EditValue = S.ReferralNetActive;
			ReferralNetUserIDTextEdit.EditValue = S.ReferralNetID;
			ReferralNetPasswordTextEdit.EditValue = S.ReferralNetPassword;

			chkArgusActive.EditValue = S.ArgusActive;
			IncomingFolderButtonEdit.EditValue = S.SecureMessagesIncomingFolder;
			ArgusServerHostnameTextEdit.EditValue = S.ArgusServerHostname;
			ArgusServerPortTextEdit.EditValue = S.ArgusServerPort;
			ArgusClientUsernameTextEdit.EditValue = S.ArgusClientUsername;
			ArgusClientPasswordTextEdit.EditValue = S.ArgusClientPassword;

			chkVelviTiaActive.EditValue = S.VelviTiaActive;
			btnMedObjectsDropFolder.EditValue = S.VelviTiaDropFolder;
			MONameSpaceIDTextEdit.EditValue = S.VelviTiaNameSpaceID;
			MOUniversalIDTextEdit.EditValue = S.VelviTiaUniversalID;
			CapricornServerAddressTextEdit.EditValue = S.CapricornServerAddress;
			CapricornHTTPPortTextEdit.EditValue = S.CapricornHTTPPort;
			chkNotifications.EditValue = S.SecureMessageNotifications;

			txtSiteName.EditValue = CalteBex.Config.getDBOptionValue("ArgusSiteName", "Not Set");

		}

		/// <summary>
		/// Writes every editor back to MPS, including both folder paths that the pickers may
		/// already have stored. The three check boxes and chkNotifications are read through
		/// Conversions.ToBoolean, and the port fields are stored as strings exactly as typed.
		/// </summary>
		public void SaveSettings()
		{
			MPSettings S = MyApplication.MPS;

			S.ReferralNetActive = Conversions.ToBoolean(chkReferralNetActive.EditValue);
			S.ReferralNetID = Conversions.ToString(ReferralNetUserIDTextEdit.EditValue);
			S.ReferralNetPassword = Conversions.ToString(ReferralNetPasswordTextEdit.EditValue);

			S.ArgusActive = Conversions.ToBoolean(chkArgusActive.EditValue);
			S.SecureMessagesIncomingFolder = Conversions.ToString(IncomingFolderButtonEdit.EditValue);
			S.ArgusServerHostname = Conversions.ToString(ArgusServerHostnameTextEdit.EditValue);
			S.ArgusClientPassword = Conversions.ToString(ArgusClientPasswordTextEdit.EditValue);
			S.ArgusClientUsername = Conversions.ToString(ArgusClientUsernameTextEdit.EditValue);
			S.ArgusServerPort = Conversions.ToString(ArgusServerPortTextEdit.EditValue);

			S.VelviTiaActive = Conversions.ToBoolean(chkVelviTiaActive.EditValue);
			S.VelviTiaDropFolder = Conversions.ToString(btnMedObjectsDropFolder.EditValue);
			S.VelviTiaNameSpaceID = Conversions.ToString(MONameSpaceIDTextEdit.EditValue);
			S.VelviTiaUniversalID = Conversions.ToString(MOUniversalIDTextEdit.EditValue);
			S.CapricornServerAddress = Conversions.ToString(CapricornServerAddressTextEdit.EditValue);
			S.CapricornHTTPPort = Conversions.ToString(CapricornHTTPPortTextEdit.EditValue);
			S.SecureMessageNotifications = Conversions.ToBoolean(chkNotifications.EditValue);

			// The only value saved outside MPS: the site name goes to the database option
			// ArgusSiteName, which LoadSettings reads back.
			CalteBex.Config.setDBOptionValue("ArgusSiteName", Conversions.ToString(txtSiteName.EditValue));
		}

		/// <summary>
		/// Besides switching the five editors on or off, this passes the new state to
		/// MainForm.EnableVelviTia. MainForm is found by name in the application's open forms, so
		/// the call depends on a form named "MainForm" being open, including when LoadSettings
		/// triggers this handler.
		/// </summary>
		private void chkVelviTiaActive_CheckedChanged(object sender, EventArgs e)
		{
			bool enabled = chkVelviTiaActive.Checked;
			CapricornServerLayoutItem.Control.Enabled = enabled;
			CapricornHTTPPortLayoutItem.Control.Enabled = enabled;
			MOUniversalIDLayoutItem.Control.Enabled = enabled;
			MONamespaceIDLayoutItem.Control.Enabled = enabled;
			MOOutputFolderLayoutItem.Control.Enabled = enabled;

			//enable-disable menu items according to whether velvitia is active or not
			MainForm main = (MainForm)MyProject.Application.OpenForms["MainForm"];
			main.EnableVelviTia(enabled);
		}

		#region Public Properties

		/// <summary>
		/// Holds the hosting OptionsView given to the constructor.
		/// </summary>
		public OptionsView MyOptionsView {
			get { return _MyOptionsView; }
			set { _MyOptionsView = value; }
		}

		#endregion

		#region Constructor

		/// <summary>
		/// MyOptionsView is set before InitializeComponent, and the Load handler is attached after
		/// it, in code rather than in the designer.
		/// </summary>
		public Options_SecureMessaging(OptionsView MyParent)
		{
			MyOptionsView = MyParent;
			InitializeComponent();
			this.Load += this.SecureMessaging_Load;
		}
		#endregion

		#region Properties

		/// <summary>
		/// Supplied by callers. Only RefreshRefNetCertStatus reads it, to decide which text the
		/// certificate status label shows.
		/// </summary>
		private string _ReferralNetCertificateThumbprint;
		public string ReferralNetCertificateThumbprint {
			get { return _ReferralNetCertificateThumbprint; }
			set { _ReferralNetCertificateThumbprint = value; }
		}
		

		/// <summary>
		/// A null or empty thumbprint leaves the label untouched. Otherwise
		/// MPCertificateUtil.HasCertificate picks "Installed" or "Not Installed". Call it again
		/// after changing the thumbprint; setting the property does not refresh the label.
		/// </summary>
		public void RefreshRefNetCertStatus()
		{
			if (!string.IsNullOrEmpty(_ReferralNetCertificateThumbprint)) {
				if (MPCertificateUtil.HasCertificate(_ReferralNetCertificateThumbprint)) {
					ReferralNetCertificateStatus.Text = "Installed";
				} else {
					ReferralNetCertificateStatus.Text = "Not Installed";
				}
			}
		}

		/// <summary>
		/// Entry point used when settings are applied. It saves through SaveSettings and then
		/// returns false in every case.
		/// </summary>
		public bool ApplyChanges()
		{
			SaveSettings();
			return false;
		}

		#endregion


		#region HL7 Methods

		/// <summary>
		/// Builds the service address from MPS.ArgusServerHostname and MPS.ArgusServerPort joined
		/// by a colon; for example, host localhost and port 60000 give localhost:60000 in the
		/// address. Because it reads MPS, values edited on this page are not tested until they have
		/// been saved. Init reports failures through ErrorText, which is shown with the address.
		/// The button keeps its ok or cancel icon until the next test.
		/// </summary>
		private void btnArgusTestConnection_Click(object sender, EventArgs e)
		{
			HL7_ArgusWeb cHL7 = new HL7_ArgusWeb();
			string ErrorText = "";
			string URL = string.Format("http://{0}:{1}/ArgusWebServiceAPI/ArgusWebServiceAPI_V2", MyApplication.MPS.ArgusServerHostname, MyApplication.MPS.ArgusServerPort);
			if (!cHL7.Init(MyApplication.MPS.ArgusClientUsername, MyApplication.MPS.ArgusClientPassword, URL, ref ErrorText)) {
				btnArgusTestConnection.Image = Resources.cancel_16;
				XtraMessageBox.Show("Error connecting to Argus " + Constants.vbCrLf + "URL:" + URL + Constants.vbCrLf + ErrorText, "ClinicSuite - Argus Connection", MessageBoxButtons.OK, MessageBoxIcon.Warning);
			} else {
				btnArgusTestConnection.Image = Resources.ok_16;
				XtraMessageBox.Show("Connection succeeded", "Argus Connection Test", MessageBoxButtons.OK, MessageBoxIcon.Information);
			}
		}

		/// <summary>
		/// Cancelling the dialog, or getting back an empty path, changes nothing. Otherwise the
		/// path goes into the editor, into MPS.SecureMessagesIncomingFolder and under the registry
		/// key "ArgusIncomingFolder" at once.
		/// </summary>
		private void btnArgusIncomingFolder_ButtonClick(object sender, ButtonPressedEventArgs e)
		{
			FolderBrowserDialog FBrowser = new FolderBrowserDialog();
			if (FBrowser.ShowDialog() == DialogResult.OK) {
				string path = FBrowser.SelectedPath;
				// As with the VelviTia folder, the folder is stored at once in MPS and
				// under the registry key "ArgusIncomingFolder", without waiting for ApplyChanges.
				if (path.Length > 0) {
					IncomingFolderButtonEdit.Text = path;
					MyApplication.MPS.SecureMessagesIncomingFolder = path;
					MPSettings.SetRegistryValue("ArgusIncomingFolder", path);
					// If an AppointmentBookView form is open, its folder watcher is reloaded so it
					// uses the new path straight away. If none is open, nothing else happens.
					if (!(Information.IsNothing(MyProject.Application.OpenForms["AppointmentBookView"]))) {
						((AppointmentBookView)MyProject.Application.OpenForms["AppointmentBookView"]).LoadArgusFolderWatcher();
					}
				}
			}
		}

		/// <summary>
		/// Nothing runs unless the user confirms with OK. ArgusUpdater.Update works from the
		/// current MPS settings and fills ReferrerResults, and the summary dialog is then shown
		/// modally with those results.
		/// </summary>
		private void btnUpdateArgusIDs_Click(object sender, EventArgs e)
		{
			if (XtraMessageBox.Show("Update Referrers Argus Email to new ID's (Argus V5 && prior, to V6/7)" + Constants.vbCrLf + Constants.vbCrLf + "Continue?", "Referrer Update", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == DialogResult.OK) {
				ArgusUpdater updater = new ArgusUpdater();
				updater.Update(MyApplication.MPS);
				//Now show the updated referrers
				ArgusIDUpdateSummary UpdateSummary = new ArgusIDUpdateSummary(updater.ReferrerResults);
				UpdateSummary.ShowDialog();

			}
		}

		#endregion
	}
}
