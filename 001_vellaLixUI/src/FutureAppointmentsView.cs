/*
 * Shows a dialog listing appointments dated after today, either for one practitioner or for all,
 * lets the user tick and delete appointments, and prints the list. The constructor builds the
 * controls and opens one UnitOfWork. Every collection bound to the grid and its lookup editors
 * comes from that UnitOfWork, and deletions go through it as well. CustomRowCellEdit swaps in a
 * read-only button editor on rows that may not be deleted. The tooltip controller reads a
 * cancellation reason through a separate short-lived UnitOfWork. The delete button commits
 * removals and closes the form with DialogResult.Ignore.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
	/// <summary>
	/// Grid rows are Appointments objects, and the ticked Delete column is bound to their
	/// IsSelected property.
	/// </summary>
	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public class FutureAppointmentsView : System.Windows.Forms.Form
	{
		//Form overrides dispose to clean up the component list.
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes sure the base form is disposed even if disposing the
			// component container throws.
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			DevExpress.Utils.SerializableAppearanceObject RepositoryItemButtonEdit1_Button1_Appearance = new DevExpress.Utils.SerializableAppearanceObject();
			DevExpress.Utils.SuperToolTip RepositoryItemButtonEdit1_Button1_SuperTip = new DevExpress.Utils.SuperToolTip();
			DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem9 = new DevExpress.Utils.ToolTipTitleItem();
			DevExpress.Utils.ToolTipItem ToolTipItem10 = new DevExpress.Utils.ToolTipItem();
			this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
			this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
			this.sbDeleteSelectedAppointments = new DevExpress.XtraEditors.SimpleButton();
			this.sbCancel = new DevExpress.XtraEditors.SimpleButton();
			this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
			this.PictureEdit1 = new DevExpress.XtraEditors.PictureEdit();
			this.labelClient = new DevExpress.XtraEditors.LabelControl();
			this.gcAppointments = new DevExpress.XtraGrid.GridControl();
			this.gvAppointments = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colAppointmentGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.repoClientProfileLUE = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
			this.colClient = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colAppointmentDate = new DevExpress.XtraGrid.Columns.GridColumn();
			this.repoApptDateHLE = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
			this.colAppointmentCancelled = new DevExpress.XtraGrid.Columns.GridColumn();
			this.RepositoryItemCheckEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
			this.colCancellationReason = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colPractitioner = new DevExpress.XtraGrid.Columns.GridColumn();
			this.repoPractitionerLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.colLocation = new DevExpress.XtraGrid.Columns.GridColumn();
			this.repoLocationLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.colDelete = new DevExpress.XtraGrid.Columns.GridColumn();
			this.RepositoryItemCheckEdit2 = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
			this.repoInvoicesHLE = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
			this.repoDisabledInvoicesBE = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
			this.ToolTipController1 = new DevExpress.Utils.ToolTipController(this.components);
			this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem7 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem8 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.BehaviorManager1 = new DevExpress.Utils.Behaviors.BehaviorManager(this.components);
			((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
			this.LayoutControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.PictureEdit1.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.gcAppointments)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.gvAppointments)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.repoClientProfileLUE)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.repoApptDateHLE)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.RepositoryItemCheckEdit1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.repoPractitionerLUE)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.repoLocationLUE)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.RepositoryItemCheckEdit2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.repoInvoicesHLE)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.repoDisabledInvoicesBE)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem7)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem8)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.BehaviorManager1)).BeginInit();
			this.SuspendLayout();
			//
			//LayoutControl1
			//
			this.LayoutControl1.Controls.Add(this.LabelControl1);
			this.LayoutControl1.Controls.Add(this.sbDeleteSelectedAppointments);
			this.LayoutControl1.Controls.Add(this.sbCancel);
			this.LayoutControl1.Controls.Add(this.btnPrint);
			this.LayoutControl1.Controls.Add(this.PictureEdit1);
			this.LayoutControl1.Controls.Add(this.labelClient);
			this.LayoutControl1.Controls.Add(this.gcAppointments);
			this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem1});
			this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControl1.Name = "LayoutControl1";
			this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(406, 316, 250, 350);
			this.LayoutControl1.Root = this.LayoutControlGroup1;
			this.LayoutControl1.Size = new System.Drawing.Size(784, 490);
			this.LayoutControl1.TabIndex = 0;
			this.LayoutControl1.Text = "LayoutControl1";
			//
			//LabelControl1
			//
			this.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray;
			this.LabelControl1.Appearance.Options.UseForeColor = true;
			this.LabelControl1.Location = new System.Drawing.Point(151, 22);
			this.LabelControl1.Name = "LabelControl1";
			this.LabelControl1.Size = new System.Drawing.Size(101, 13);
			this.LabelControl1.StyleController = this.LayoutControl1;
			this.LabelControl1.TabIndex = 22;
			this.LabelControl1.Text = "Future Appointments";
			//
			//sbDeleteSelectedAppointments
			//
			this.sbDeleteSelectedAppointments.Image = My.Resources.Resources.delete_16;
			this.sbDeleteSelectedAppointments.Location = new System.Drawing.Point(96, 456);
			this.sbDeleteSelectedAppointments.Name = "sbDeleteSelectedAppointments";
			this.sbDeleteSelectedAppointments.Size = new System.Drawing.Size(191, 22);
			this.sbDeleteSelectedAppointments.StyleController = this.LayoutControl1;
			this.sbDeleteSelectedAppointments.TabIndex = 19;
			this.sbDeleteSelectedAppointments.Text = "Delete Selected Appointments";
			//
			//sbCancel
			//
			this.sbCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.sbCancel.Location = new System.Drawing.Point(693, 456);
			this.sbCancel.Name = "sbCancel";
			this.sbCancel.Size = new System.Drawing.Size(79, 22);
			this.sbCancel.StyleController = this.LayoutControl1;
			this.sbCancel.TabIndex = 19;
			this.sbCancel.Text = "Close";
			//
			//btnPrint
			//
			this.btnPrint.Image = My.Resources.Resources.printer_16;
			this.btnPrint.Location = new System.Drawing.Point(12, 456);
			this.btnPrint.Name = "btnPrint";
			this.btnPrint.Size = new System.Drawing.Size(80, 22);
			this.btnPrint.StyleController = this.LayoutControl1;
			this.btnPrint.TabIndex = 9;
			this.btnPrint.Text = "Print list...";
			//
			//PictureEdit1
			//
			this.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default;
			this.PictureEdit1.EditValue = My.Resources.Resources.calendar_32;
			this.PictureEdit1.Location = new System.Drawing.Point(727, 12);
			this.PictureEdit1.Name = "PictureEdit1";
			this.PictureEdit1.Properties.ZoomAccelerationFactor = 1d;
			this.PictureEdit1.Size = new System.Drawing.Size(45, 40);
			this.PictureEdit1.StyleController = this.LayoutControl1;
			this.PictureEdit1.TabIndex = 17;
			//
			//labelClient
			//
			this.labelClient.Appearance.Font = new System.Drawing.Font("Tahoma", 14.0f);
			this.labelClient.Appearance.Options.UseFont = true;
			this.labelClient.Location = new System.Drawing.Point(12, 12);
			this.labelClient.Name = "labelClient";
			this.labelClient.Size = new System.Drawing.Size(123, 23);
			this.labelClient.StyleController = this.LayoutControl1;
			this.labelClient.TabIndex = 15;
			this.labelClient.Text = "Sample, Practitioner";
			//
			//gcAppointments
			//
			this.gcAppointments.Location = new System.Drawing.Point(12, 66);
			this.gcAppointments.MainView = this.gvAppointments;
			this.gcAppointments.Name = "gcAppointments";
			this.gcAppointments.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {this.repoInvoicesHLE, this.RepositoryItemCheckEdit1, this.repoPractitionerLUE, this.repoDisabledInvoicesBE, this.repoApptDateHLE, this.repoClientProfileLUE, this.RepositoryItemCheckEdit2, this.repoLocationLUE});
			this.gcAppointments.Size = new System.Drawing.Size(760, 376);
			this.gcAppointments.TabIndex = 14;
			this.gcAppointments.ToolTipController = this.ToolTipController1;
			this.gcAppointments.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {this.gvAppointments});
			//
			//gvAppointments
			//
			this.gvAppointments.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {this.colAppointmentGUID, this.colClientGUID, this.colClient, this.colAppointmentDate, this.colAppointmentCancelled, this.colCancellationReason, this.colPractitioner, this.colLocation, this.colDelete});
			this.gvAppointments.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None;
			this.gvAppointments.GridControl = this.gcAppointments;
			this.gvAppointments.IndicatorWidth = 40;
			this.gvAppointments.Name = "gvAppointments";
			this.gvAppointments.OptionsDetail.EnableMasterViewMode = false;
			this.gvAppointments.OptionsDetail.ShowDetailTabs = false;
			this.gvAppointments.OptionsSelection.EnableAppearanceFocusedCell = false;
			this.gvAppointments.OptionsView.ShowDetailButtons = false;
			this.gvAppointments.OptionsView.ShowGroupPanel = false;
			this.gvAppointments.OptionsView.ShowIndicator = false;
			this.gvAppointments.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] {new DevExpress.XtraGrid.Columns.GridColumnSortInfo(this.colAppointmentDate, DevExpress.Data.ColumnSortOrder.Descending)});
			//
			//colAppointmentGUID
			//
			this.colAppointmentGUID.Caption = "AppointmentGUID";
			this.colAppointmentGUID.FieldName = "AppointmentGUID";
			this.colAppointmentGUID.Name = "colAppointmentGUID";
			this.colAppointmentGUID.OptionsColumn.AllowEdit = false;
			this.colAppointmentGUID.OptionsColumn.ReadOnly = true;
			//
			//colClientGUID
			//
			this.colClientGUID.AppearanceCell.Options.UseTextOptions = true;
			this.colClientGUID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colClientGUID.AppearanceHeader.Options.UseTextOptions = true;
			this.colClientGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colClientGUID.ColumnEdit = this.repoClientProfileLUE;
			this.colClientGUID.FieldName = "ClientGUID";
			this.colClientGUID.MaxWidth = 120;
			this.colClientGUID.MinWidth = 120;
			this.colClientGUID.Name = "colClientGUID";
			this.colClientGUID.OptionsColumn.AllowEdit = false;
			this.colClientGUID.OptionsColumn.ReadOnly = true;
			this.colClientGUID.Width = 120;
			//
			//repoClientProfileLUE
			//
			this.repoClientProfileLUE.AutoHeight = false;
			this.repoClientProfileLUE.Name = "repoClientProfileLUE";
			//
			//colClient
			//
			this.colClient.AppearanceCell.Options.UseTextOptions = true;
			this.colClient.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colClient.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.colClient.AppearanceHeader.Options.UseFont = true;
			this.colClient.AppearanceHeader.Options.UseTextOptions = true;
			this.colClient.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colClient.Caption = "Client";
			this.colClient.FieldName = "Client.ClientLastFirstName";
			this.colClient.Name = "colClient";
			this.colClient.OptionsColumn.AllowEdit = false;
			this.colClient.OptionsColumn.ReadOnly = true;
			this.colClient.Visible = true;
			this.colClient.VisibleIndex = 0;
			this.colClient.Width = 180;
			//
			//colAppointmentDate
			//
			this.colAppointmentDate.AppearanceCell.Options.UseTextOptions = true;
			this.colAppointmentDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAppointmentDate.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
			this.colAppointmentDate.AppearanceHeader.Options.UseFont = true;
			this.colAppointmentDate.AppearanceHeader.Options.UseTextOptions = true;
			this.colAppointmentDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAppointmentDate.Caption = "Appointment Date/Time";
			this.colAppointmentDate.ColumnEdit = this.repoApptDateHLE;
			this.colAppointmentDate.DisplayFormat.FormatString = "f";
			this.colAppointmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
			this.colAppointmentDate.FieldName = "AppointmentStartTime";
			this.colAppointmentDate.Name = "colAppointmentDate";
			this.colAppointmentDate.OptionsColumn.ReadOnly = true;
			this.colAppointmentDate.Visible = true;
			this.colAppointmentDate.VisibleIndex = 3;
			this.colAppointmentDate.Width = 219;
			//
			//repoApptDateHLE
			//
			this.repoApptDateHLE.AutoHeight = false;
			this.repoApptDateHLE.Name = "repoApptDateHLE";
			this.repoApptDateHLE.ReadOnly = true;
			this.repoApptDateHLE.SingleClick = true;
			//
			//colAppointmentCancelled
			//
			this.colAppointmentCancelled.AppearanceCell.Options.UseTextOptions = true;
			this.colAppointmentCancelled.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAppointmentCancelled.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.colAppointmentCancelled.AppearanceHeader.Options.UseFont = true;
			this.colAppointmentCancelled.AppearanceHeader.Options.UseTextOptions = true;
			this.colAppointmentCancelled.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAppointmentCancelled.Caption = "Cancelled";
			this.colAppointmentCancelled.ColumnEdit = this.RepositoryItemCheckEdit1;
			this.colAppointmentCancelled.FieldName = "AppointmentCancelled";
			this.colAppointmentCancelled.MaxWidth = 75;
			this.colAppointmentCancelled.MinWidth = 75;
			this.colAppointmentCancelled.Name = "colAppointmentCancelled";
			this.colAppointmentCancelled.OptionsColumn.AllowEdit = false;
			this.colAppointmentCancelled.OptionsColumn.ReadOnly = true;
			this.colAppointmentCancelled.Visible = true;
			this.colAppointmentCancelled.VisibleIndex = 4;
			//
			//RepositoryItemCheckEdit1
			//
			this.RepositoryItemCheckEdit1.AutoHeight = false;
			this.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1";
			//
			//colCancellationReason
			//
			this.colCancellationReason.Caption = "Cancellation Reason";
			this.colCancellationReason.FieldName = "CancellationReasonGUID";
			this.colCancellationReason.Name = "colCancellationReason";
			//
			//colPractitioner
			//
			this.colPractitioner.AppearanceCell.Options.UseTextOptions = true;
			this.colPractitioner.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colPractitioner.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
			this.colPractitioner.AppearanceHeader.Options.UseFont = true;
			this.colPractitioner.AppearanceHeader.Options.UseTextOptions = true;
			this.colPractitioner.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colPractitioner.Caption = "Practitioner";
			this.colPractitioner.ColumnEdit = this.repoPractitionerLUE;
			this.colPractitioner.FieldName = "PractitionerID";
			this.colPractitioner.Name = "colPractitioner";
			this.colPractitioner.OptionsColumn.AllowEdit = false;
			this.colPractitioner.OptionsColumn.ReadOnly = true;
			this.colPractitioner.Visible = true;
			this.colPractitioner.VisibleIndex = 1;
			this.colPractitioner.Width = 183;
			//
			//repoPractitionerLUE
			//
			this.repoPractitionerLUE.AutoHeight = false;
			this.repoPractitionerLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.repoPractitionerLUE.Name = "repoPractitionerLUE";
			this.repoPractitionerLUE.NullText = "(not assigned)";
			//
			//colLocation
			//
			this.colLocation.AppearanceCell.Options.UseTextOptions = true;
			this.colLocation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colLocation.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.colLocation.AppearanceHeader.Options.UseFont = true;
			this.colLocation.AppearanceHeader.Options.UseTextOptions = true;
			this.colLocation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colLocation.Caption = "Location";
			this.colLocation.ColumnEdit = this.repoLocationLUE;
			this.colLocation.FieldName = "LabelID";
			this.colLocation.Name = "colLocation";
			this.colLocation.OptionsColumn.AllowEdit = false;
			this.colLocation.OptionsColumn.ReadOnly = true;
			this.colLocation.Visible = true;
			this.colLocation.VisibleIndex = 2;
			this.colLocation.Width = 101;
			//
			//repoLocationLUE
			//
			this.repoLocationLUE.AutoHeight = false;
			this.repoLocationLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.repoLocationLUE.Name = "repoLocationLUE";
			//
			//colDelete
			//
			this.colDelete.AppearanceCell.Options.UseTextOptions = true;
			this.colDelete.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colDelete.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.colDelete.AppearanceHeader.Options.UseFont = true;
			this.colDelete.AppearanceHeader.Options.UseTextOptions = true;
			this.colDelete.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colDelete.Caption = "Delete";
			this.colDelete.ColumnEdit = this.RepositoryItemCheckEdit2;
			this.colDelete.FieldName = "IsSelected";
			this.colDelete.Name = "colDelete";
			this.colDelete.Visible = true;
			this.colDelete.VisibleIndex = 5;
			//
			//RepositoryItemCheckEdit2
			//
			this.RepositoryItemCheckEdit2.AutoHeight = false;
			this.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2";
			//
			//repoInvoicesHLE
			//
			this.repoInvoicesHLE.AutoHeight = false;
			this.repoInvoicesHLE.Caption = "View / Edit";
			this.repoInvoicesHLE.Name = "repoInvoicesHLE";
			this.repoInvoicesHLE.SingleClick = true;
			//
			//repoDisabledInvoicesBE
			//
			this.repoDisabledInvoicesBE.AutoHeight = false;
			this.repoDisabledInvoicesBE.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
			RepositoryItemButtonEdit1_Button1_SuperTip.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True;
			ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.info_16;
			ToolTipTitleItem9.Appearance.Options.UseImage = true;
			ToolTipTitleItem9.Image = My.Resources.Resources.info_16;
			ToolTipTitleItem9.Text = "Invoice and Delete Column Information";
			ToolTipItem10.LeftIndent = 6;
			ToolTipItem10.Text = "<b>Invoices:</b>  \'Unavailable\' means that the Appointment has not been Invoiced yet.\r\n<b>Delete:</b>  You can only delete Appointments that are for a future date, and have not been Invoiced.";
			RepositoryItemButtonEdit1_Button1_SuperTip.Items.Add(ToolTipTitleItem9);
			RepositoryItemButtonEdit1_Button1_SuperTip.Items.Add(ToolTipItem10);
			this.repoDisabledInvoicesBE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "(Unavailable)", -1, false, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), RepositoryItemButtonEdit1_Button1_Appearance, "", null, RepositoryItemButtonEdit1_Button1_SuperTip, Conversions.ToBoolean("True"))});
			this.repoDisabledInvoicesBE.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat;
			this.repoDisabledInvoicesBE.Name = "repoDisabledInvoicesBE";
			this.repoDisabledInvoicesBE.ReadOnly = true;
			this.repoDisabledInvoicesBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
			//
			//LayoutControlItem1
			//
			this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
			this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem1.Name = "LayoutControlItem1";
			this.LayoutControlItem1.Size = new System.Drawing.Size(510, 470);
			this.LayoutControlItem1.TextSize = new System.Drawing.Size(50, 20);
			//
			//LayoutControlGroup1
			//
			this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
			this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
			this.LayoutControlGroup1.GroupBordersVisible = false;
			this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem2, this.EmptySpaceItem1, this.LayoutControlItem3, this.LayoutControlItem5, this.EmptySpaceItem2, this.EmptySpaceItem3, this.EmptySpaceItem4, this.LayoutControlItem7, this.LayoutControlItem8, this.EmptySpaceItem7, this.EmptySpaceItem6, this.LayoutControlItem4, this.EmptySpaceItem8, this.LayoutControlItem9});
			this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup1.Name = "Root";
			this.LayoutControlGroup1.Size = new System.Drawing.Size(784, 490);
			this.LayoutControlGroup1.TextVisible = false;
			//
			//LayoutControlItem2
			//
			this.LayoutControlItem2.Control = this.gcAppointments;
			this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
			this.LayoutControlItem2.Location = new System.Drawing.Point(0, 54);
			this.LayoutControlItem2.Name = "LayoutControlItem2";
			this.LayoutControlItem2.Size = new System.Drawing.Size(764, 380);
			this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem2.TextVisible = false;
			//
			//EmptySpaceItem1
			//
			this.EmptySpaceItem1.AllowHotTrack = false;
			this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
			this.EmptySpaceItem1.Location = new System.Drawing.Point(0, 44);
			this.EmptySpaceItem1.Name = "EmptySpaceItem1";
			this.EmptySpaceItem1.Size = new System.Drawing.Size(764, 10);
			this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
			//
			//LayoutControlItem3
			//
			this.LayoutControlItem3.Control = this.labelClient;
			this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
			this.LayoutControlItem3.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem3.Name = "LayoutControlItem3";
			this.LayoutControlItem3.Size = new System.Drawing.Size(127, 27);
			this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem3.TextVisible = false;
			//
			//LayoutControlItem5
			//
			this.LayoutControlItem5.Control = this.PictureEdit1;
			this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
			this.LayoutControlItem5.Location = new System.Drawing.Point(715, 0);
			this.LayoutControlItem5.MaxSize = new System.Drawing.Size(49, 44);
			this.LayoutControlItem5.MinSize = new System.Drawing.Size(49, 44);
			this.LayoutControlItem5.Name = "LayoutControlItem5";
			this.LayoutControlItem5.Size = new System.Drawing.Size(49, 44);
			this.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem5.TextVisible = false;
			//
			//EmptySpaceItem2
			//
			this.EmptySpaceItem2.AllowHotTrack = false;
			this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
			this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 27);
			this.EmptySpaceItem2.Name = "EmptySpaceItem2";
			this.EmptySpaceItem2.Size = new System.Drawing.Size(715, 17);
			this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
			//
			//EmptySpaceItem3
			//
			this.EmptySpaceItem3.AllowHotTrack = false;
			this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
			this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 434);
			this.EmptySpaceItem3.MaxSize = new System.Drawing.Size(0, 10);
			this.EmptySpaceItem3.MinSize = new System.Drawing.Size(10, 10);
			this.EmptySpaceItem3.Name = "EmptySpaceItem3";
			this.EmptySpaceItem3.Size = new System.Drawing.Size(764, 10);
			this.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
			//
			//EmptySpaceItem4
			//
			this.EmptySpaceItem4.AllowHotTrack = false;
			this.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
			this.EmptySpaceItem4.Location = new System.Drawing.Point(279, 444);
			this.EmptySpaceItem4.Name = "EmptySpaceItem4";
			this.EmptySpaceItem4.Size = new System.Drawing.Size(402, 26);
			this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
			//
			//LayoutControlItem7
			//
			this.LayoutControlItem7.Control = this.sbCancel;
			this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
			this.LayoutControlItem7.Location = new System.Drawing.Point(681, 444);
			this.LayoutControlItem7.MaxSize = new System.Drawing.Size(83, 26);
			this.LayoutControlItem7.MinSize = new System.Drawing.Size(83, 26);
			this.LayoutControlItem7.Name = "LayoutControlItem7";
			this.LayoutControlItem7.Size = new System.Drawing.Size(83, 26);
			this.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem7.TextVisible = false;
			//
			//LayoutControlItem8
			//
			this.LayoutControlItem8.Control = this.btnPrint;
			this.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
			this.LayoutControlItem8.Location = new System.Drawing.Point(0, 444);
			this.LayoutControlItem8.MaxSize = new System.Drawing.Size(84, 26);
			this.LayoutControlItem8.MinSize = new System.Drawing.Size(84, 26);
			this.LayoutControlItem8.Name = "LayoutControlItem8";
			this.LayoutControlItem8.Size = new System.Drawing.Size(84, 26);
			this.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem8.TextVisible = false;
			//
			//LayoutControlItem9
			//
			this.LayoutControlItem9.Control = this.sbDeleteSelectedAppointments;
			this.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9";
			this.LayoutControlItem9.Location = new System.Drawing.Point(84, 444);
			this.LayoutControlItem9.Name = "LayoutControlItem9";
			this.LayoutControlItem9.Size = new System.Drawing.Size(195, 26);
			this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem9.TextVisible = false;
			//
			//EmptySpaceItem7
			//
			this.EmptySpaceItem7.AllowHotTrack = false;
			this.EmptySpaceItem7.Location = new System.Drawing.Point(244, 0);
			this.EmptySpaceItem7.Name = "EmptySpaceItem7";
			this.EmptySpaceItem7.Size = new System.Drawing.Size(471, 27);
			this.EmptySpaceItem7.TextSize = new System.Drawing.Size(0, 0);
			//
			//EmptySpaceItem6
			//
			this.EmptySpaceItem6.AllowHotTrack = false;
			this.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6";
			this.EmptySpaceItem6.Location = new System.Drawing.Point(127, 0);
			this.EmptySpaceItem6.Name = "EmptySpaceItem6";
			this.EmptySpaceItem6.Size = new System.Drawing.Size(12, 27);
			this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
			//
			//LayoutControlItem4
			//
			this.LayoutControlItem4.Control = this.LabelControl1;
			this.LayoutControlItem4.Location = new System.Drawing.Point(139, 10);
			this.LayoutControlItem4.Name = "LayoutControlItem4";
			this.LayoutControlItem4.Size = new System.Drawing.Size(105, 17);
			this.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem4.TextToControlDistance = 0;
			this.LayoutControlItem4.TextVisible = false;
			//
			//EmptySpaceItem8
			//
			this.EmptySpaceItem8.AllowHotTrack = false;
			this.EmptySpaceItem8.Location = new System.Drawing.Point(139, 0);
			this.EmptySpaceItem8.Name = "EmptySpaceItem8";
			this.EmptySpaceItem8.Size = new System.Drawing.Size(105, 10);
			this.EmptySpaceItem8.TextSize = new System.Drawing.Size(0, 0);
			//
			//FutureAppointmentsView
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(784, 490);
			this.Controls.Add(this.LayoutControl1);
			this.Name = "FutureAppointmentsView";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "Select an Appointment";
			((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
			this.LayoutControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.PictureEdit1.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.gcAppointments)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.gvAppointments)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.repoClientProfileLUE)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.repoApptDateHLE)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.RepositoryItemCheckEdit1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.repoPractitionerLUE)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.repoLocationLUE)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.RepositoryItemCheckEdit2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.repoInvoicesHLE)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.repoDisabledInvoicesBE)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem7)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem8)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.BehaviorManager1)).EndInit();
			this.ResumeLayout(false);

		}
		/// <summary>
		/// The ToolTipController1 field is assigned to the grid, so hover tooltips over appointment
		/// cells come from its GetActiveObjectInfo handler.
		/// </summary>
		internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
		internal DevExpress.XtraGrid.GridControl gcAppointments;
		internal DevExpress.XtraGrid.Views.Grid.GridView gvAppointments;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2;
		internal DevExpress.XtraEditors.LabelControl labelClient;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3;
		internal DevExpress.XtraEditors.PictureEdit PictureEdit1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2;
		internal DevExpress.XtraEditors.SimpleButton sbCancel;

		private void sbCancel_Click(object sender, EventArgs e)
		{
		}
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7;
		internal DevExpress.XtraGrid.Columns.GridColumn colAppointmentGUID;
		internal DevExpress.XtraGrid.Columns.GridColumn colClientGUID;
		internal DevExpress.XtraGrid.Columns.GridColumn colAppointmentDate;
		internal DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit repoInvoicesHLE;
		internal DevExpress.XtraEditors.SimpleButton btnPrint;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8;
		internal DevExpress.XtraGrid.Columns.GridColumn colAppointmentCancelled;
		internal DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit RepositoryItemCheckEdit1;
		internal DevExpress.XtraGrid.Columns.GridColumn colCancellationReason;
		internal DevExpress.XtraGrid.Columns.GridColumn colPractitioner;
		internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoPractitionerLUE;
		internal DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit repoDisabledInvoicesBE;
		internal DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit repoApptDateHLE;

		private void repoApptDateHLE_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
		{
		}
		internal DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit repoClientProfileLUE;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6;
		internal DevExpress.Utils.ToolTipController ToolTipController1;
		internal DevExpress.XtraEditors.SimpleButton sbDeleteSelectedAppointments;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9;
		internal DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit RepositoryItemCheckEdit2;
		internal DevExpress.XtraGrid.Columns.GridColumn colLocation;
		internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoLocationLUE;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem7;
		internal DevExpress.Utils.Behaviors.BehaviorManager BehaviorManager1;
		internal DevExpress.XtraEditors.LabelControl LabelControl1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem8;
		public FutureAppointmentsView(int practitionerID, string practitionerName)
		{
			// InitializeComponent must run first, because every handler hookup and data binding
			// below dereferences controls that it creates.
			InitializeComponent();
			gvAppointments.CustomRowCellEdit += gvAppointments_CustomRowCellEdit;
			sbCancel.Click += sbCancel_Click;
			btnPrint.Click += btnPrint_Click;
			repoApptDateHLE.OpenLink += repoApptDateHLE_OpenLink;
			ToolTipController1.GetActiveObjectInfo += ToolTipController1_GetActiveObjectInfo;
			sbDeleteSelectedAppointments.Click += SimpleButton1_Click;
			this.Icon = My.Resources.Resources.bpa;
			// The session has to exist before the lookup and grid queries below, since they all
			// build their collections on it; sharing it also lets the delete button remove the
			// same objects the grid shows.
			_session = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer);
			_practitionerID = practitionerID;
			labelClient.Text = practitionerName;

			// Load lookupEdit data.
			repoPractitionerLUE.DataSource = GetPractitioners();
			// The lookups are filled before PopulateList, so the PractitionerID and LabelID
			// columns show names instead of raw ids. Location cells match the row's LabelID
			// against LocationID.
			repoPractitionerLUE.ValueMember = "UserID";
			repoPractitionerLUE.DisplayMember = "UserFirstLastName";

			repoLocationLUE.DataSource = GetLocations();
			repoLocationLUE.ValueMember = "LocationID";
			repoLocationLUE.DisplayMember = "Location";

			// Populate the list.
			PopulateList();
			colAppointmentDate.SortOrder = DevExpress.Data.ColumnSortOrder.Descending;
			// Printing is only offered when the query returned at least one row.
			btnPrint.Enabled = gvAppointments.RowCount > 0;
		}
		internal DevExpress.XtraGrid.Columns.GridColumn colClient;
		internal DevExpress.XtraGrid.Columns.GridColumn colDelete;
		private DateTime _appointmentDate;

		public DateTime AppointmentDate
		{
			get
			{
				return _appointmentDate;
			}
			set
			{
				_appointmentDate = value;
			}
		}

		/// <summary>
		/// This is the one session shared by the grid rows, the lookup sources and the deletions;
		/// objects from other sessions cannot be deleted through it.
		/// </summary>
		private DevExpress.Xpo.UnitOfWork _session;
		private Guid _clientGUID;

		public Guid ClientGUID
		{
			get
			{
				return _clientGUID;
			}
			set
			{
				_clientGUID = value;
			}
		}

		private int _practitionerID;

		private void PopulateList()
		{
			gcAppointments.DataSource = GetFutureAppointments(_practitionerID);
		}

		/// <summary>
		/// A practitionerID of zero or below drops the practitioner filter, so 0 lists every
		/// appointment after today while 7 lists only rows with PractitionerID 7. Today's date is
		/// passed as a yyyy-MM-dd string parameter.
		/// </summary>
		public DevExpress.Xpo.XPCollection<vellaLix.Data.Appointments> GetFutureAppointments(int practitionerID)
		{
			DevExpress.Xpo.XPCollection<vellaLix.Data.Appointments> q;
			// Show ALL future appointments.
			if (practitionerID <= 0)
			{
				q = new DevExpress.Xpo.XPCollection<vellaLix.Data.Appointments>(_session, DevExpress.Data.Filtering.CriteriaOperator.Parse("AppointmentDate > ?", System.DateTime.Today.ToString("yyyy-MM-dd")));
			}
			else
			{
				q = new DevExpress.Xpo.XPCollection<vellaLix.Data.Appointments>(_session, DevExpress.Data.Filtering.CriteriaOperator.Parse("AppointmentDate > ? AND PractitionerID = ?", System.DateTime.Today.ToString("yyyy-MM-dd"), practitionerID));
			}
			return q;
		}

		public DevExpress.Xpo.XPCollection<vellaLix.Data.Users> GetPractitioners()
		{
			DevExpress.Xpo.XPCollection<vellaLix.Data.Users> q = new DevExpress.Xpo.XPCollection<vellaLix.Data.Users>(_session);
			return q;
		}
		public DevExpress.Xpo.XPCollection<vellaLix.Data.Locations> GetLocations()
		{
			DevExpress.Xpo.XPCollection<vellaLix.Data.Locations> q = new DevExpress.Xpo.XPCollection<vellaLix.Data.Locations>(_session);
			return q;
		}

		private void sbOK_Click(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Checks if the selected appointment has been invoiced. Used for
		/// displaying/hiding the hyperlink to Invoice viewer.
		/// </summary>
		public bool IsAppointmentInvoiced(Guid AppointmentGUID)
		{
			// The GUID is passed as its string form, and the result is cast to bool.
			return (bool)vellaLix.Data.vwAppointmentInvoiced.GetIsInvoiced(AppointmentGUID.ToString());
		}

		public Guid GetGLGUID(Guid AppointmentGUID)
		{
			return vellaLix.Data.vwAppointmentInvoiced.GetGLGUID(AppointmentGUID);
		}
		/// <summary>
		/// Prints the list of Future Appointments.
		/// </summary>
		private void btnPrint_Click(object sender, EventArgs e)
		{
			// The Delete checkbox column is hidden while the document is built so it does not
			// appear on paper. It is shown again once the preview closes, because
			// ShowPreviewDialog blocks until then.
			colDelete.Visible = false;
			DevExpress.XtraPrinting.PrintingSystem ps = new DevExpress.XtraPrinting.PrintingSystem();
			DevExpress.XtraPrinting.PrintableComponentLink link1 = new DevExpress.XtraPrinting.PrintableComponentLink(ps);

			// Set the grid control as the component to be printed.
			link1.Component = gcAppointments;
			link1.PaperKind = System.Drawing.Printing.PaperKind.A4;
			link1.Margins.Left = 25;
			link1.Margins.Right = 25;
			link1.Margins.Top = 25;
			link1.Margins.Bottom = 25;
			// The header handler is attached before CreateDocument, which raises it while building
			// the pages.
			link1.CreateReportHeaderArea += link1_CreateReportHeaderArea;
			// Generate a report.
			link1.CreateDocument();
			// Show the report.
			link1.ShowPreviewDialog();
			colDelete.Visible = true;
		}

		private void link1_CreateReportHeaderArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
		{
			e.Graph.StringFormat = e.Graph.StringFormat.ChangeAlignment(StringAlignment.Near);
			e.Graph.StringFormat = e.Graph.StringFormat.ChangeLineAlignment(StringAlignment.Center);
			// The header uses the form's font family and size, made bold.
			e.Graph.Font = new System.Drawing.Font(this.Font.FontFamily, this.Font.Size, System.Drawing.FontStyle.Bold);
			// Enter report caption and available parameters in the header area.
			string reportCaption = "Future Appointments" + Environment.NewLine;
			reportCaption += "Practitioner Name: " + labelClient.Text + Environment.NewLine;
			// If the PracticeName option is not set, the header shows "Not Set" instead.
			reportCaption += "Practice Name: " + CalteBex.Config.getDBOptionValue("PracticeName", "Not Set") + Environment.NewLine;
			// The three caption lines are drawn in blue inside a fixed 350 by 50 area at the top
			// left of the header.
			System.Drawing.Rectangle rect = new System.Drawing.Rectangle(0, 0, 350, 50);
			e.Graph.DrawString(reportCaption, System.Drawing.Color.Blue, rect, DevExpress.XtraPrinting.BorderSide.None);
		}

		/// <summary>
		/// Hides/ Shows the Invoice hyperlink based on whether the appointment has been invoiced already.
		/// </summary>
		private void gvAppointments_CustomRowCellEdit(object sender, DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs e)
		{
			if (e.Column.Name == "colInvoices" && !IsAppointmentInvoiced(new Guid(e.CellValue.ToString())))
			{
				e.RepositoryItem = repoDisabledInvoicesBE;
			}

			// The non-short-circuit | evaluates both tests on every row. A row gets the read-only
			// "(Unavailable)" editor instead of a checkbox if its start time is not after now or
			// it is already invoiced. For example, a 09:00 appointment viewed at 10:00 the same
			// day is still listed, but it cannot be ticked.
			if (e.Column.Name == "colDelete" && (!IsFutureDate(Convert.ToDateTime(gvAppointments.GetRowCellValue(e.RowHandle, colAppointmentDate))) | IsAppointmentInvoiced(new Guid(gvAppointments.GetRowCellValue(e.RowHandle, colAppointmentGUID).ToString()))))
			{
				e.RepositoryItem = repoDisabledInvoicesBE;
			}
		}

		/// <summary>
		/// Check if the appointment is for a future date.
		/// </summary>
		private bool IsFutureDate(DateTime apptmentDate)
		{
			// Compare is strict, so a start time equal to the current instant counts as not
			// future.
			if (DateTime.Compare(apptmentDate, System.DateTime.Now) > 0)
			{
				return true;
			}
			else
			{
				return false;
			}
		}

		private void HyperLinkEdit1_Click(object sender, EventArgs e)
		{
			return;
		}

		#region "Tooltip"
		/// <summary>
		/// lastRowHandle and lastInfo cache the tooltip for the last hovered row, so the database
		/// is queried again only when the pointer moves to a different row.
		/// </summary>
		private int lastRowHandle = -1;
		private DevExpress.Utils.ToolTipControlInfo lastInfo = null;
		/// <summary>
		/// Shows the cancellation reason as a tooltip when hovering over a "Cancelled" cell.
		/// </summary>
		private void ToolTipController1_GetActiveObjectInfo(object sender, DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs e)
		{
			// The handler only acts when no other tooltip has been supplied and the pointer is
			// over the appointments grid.
			if (e.Info == null && ReferenceEquals(e.SelectedControl, gcAppointments))
			{
				DevExpress.XtraGrid.Views.Grid.GridView view = (DevExpress.XtraGrid.Views.Grid.GridView)gcAppointments.FocusedView;
				DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo hi = view.CalcHitInfo(e.ControlMousePosition);
				if (hi.InRowCell && ReferenceEquals(hi.Column, colAppointmentCancelled))
				{
					if (lastRowHandle != hi.RowHandle)
					{
						lastRowHandle = hi.RowHandle;
						// The tooltip is keyed to the cell and uses the cancellation reason text.
						// An empty reason gives empty tooltip text.
						lastInfo = new DevExpress.Utils.ToolTipControlInfo(new DevExpress.XtraGrid.GridToolTipInfo(view, new DevExpress.XtraGrid.Views.Base.CellToolTipInfo(hi.RowHandle, hi.Column, "Text")), GetCancelledReason(hi.RowHandle));
					}
				}
				e.Info = lastInfo;
			}
		}

		private string GetCancelledReason(int rowHandle)
		{
			string res = "";
			object value = gvAppointments.GetRowCellValue(rowHandle, colCancellationReason);
			// Null and Guid.Empty both return the empty string without touching the database.
			if (!Information.IsNothing(value))
			{
				//Check if its the default empty guid
				if ((Guid.Empty.Equals(value) != true))
				{
					// A separate UnitOfWork is used and disposed right away, so reading the reason
					// leaves nothing loaded into the form's shared session.
					DevExpress.Xpo.UnitOfWork uow = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer);
					res = uow.GetObjectByKey<vellaLix.Data.CancellationReason>(value).CancellationReason_;
					uow.Dispose();
				}
			}

			return res;
		}
		#endregion

		#region "Buttons"
		/// <summary>
		/// Returns a list of appointments that are selected.
		/// </summary>
		private List<vellaLix.Data.Appointments> GetSelectedItems()
		{
			List<vellaLix.Data.Appointments> res = new List<vellaLix.Data.Appointments>();
			// The loop walks the view's row handles from 0 to RowCount-1 and collects rows whose
			// Delete box is ticked. The result is never null; when nothing is ticked the list is
			// empty.
			for (int i = 0; i <= (gvAppointments.RowCount - 1); i++)
			{
				if (((((DevExpress.XtraGrid.Views.Base.ColumnView)gvAppointments).GetRow(i) as vellaLix.Data.Appointments)).IsSelected == true)
				{
					res.Add(((DevExpress.XtraGrid.Views.Base.ColumnView)gvAppointments).GetRow(i) as vellaLix.Data.Appointments);
				}
			}
			return res;

		}
		private void SimpleButton1_Click(object sender, EventArgs e)
		{
			List<vellaLix.Data.Appointments> appointments = GetSelectedItems();
			if (appointments == null || appointments.Count <= 0)
			{
				DevExpress.XtraEditors.XtraMessageBox.Show("There are no items to delete.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information);
				return;
			}

			// The row count is shown in the prompt. Answering No leaves everything untouched and
			// keeps the form open.
			if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("You are about to delete   {0}   Appointment/s. Do you wish to proceed?", appointments.Count), "Confirm Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == DialogResult.Yes)
			{
				foreach (vellaLix.Data.Appointments appointment in appointments)
				{
					_session.Delete(appointment);
				}
				// Every delete is queued on the shared session first and then written in a single
				// CommitChanges.
				_session.CommitChanges();

				// Ignore tells the caller that appointments were removed; the Close button returns
				// Cancel instead.
				DialogResult = DialogResult.Ignore;
				this.Close();
			}
		}
		#endregion

		private void labelAppointments_Click(object sender, EventArgs e)
		{
		}
	}
}
