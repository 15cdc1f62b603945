/*
 * Shows a date-range report of appointment rows in a DevExpress grid. From it the user can print,
 * preview, export to Excel or open a client's record. The constructor builds the designer
 * controls, adds a hidden flyout panel and only then creates the presenter, passing in the form
 * itself. The form exposes StartDate, EndDate and UserID, and it receives results through
 * AppointmentList, which rebinds the grid. The grid's column layout is kept in the registry: it is
 * restored on Load, either from the stored layout or from a fresh designer snapshot, and saved
 * again on FormClosing. Each print or preview builds a new printable link over the grid.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.Common;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;

using DevExpress.XtraReports;
using vellaLix;
using vellaLix.MPPresenter;
using DevExpress.XtraCharts;


using DevExpress.XtraPrinting;
using DevExpress.XtraPrintingLinks;
using DevExpress.Utils;
using DevExpress.XtraGrid.Views.Grid;
using MPData;
using System.Drawing;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using System.Drawing.Printing;
using Microsoft.VisualBasic;


namespace vellaLix.UI
{
    /// <summary>
    /// Acts as the view for its presenter by implementing the report interfaces, so the presenter
    /// can read the date range and user from it and push back the result table.
    /// </summary>
    public class NoFutureBookingsSummaryReport : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IAppointmentSummaryReport, vellaLix.MPPresenter.IReport
    {
        /// <summary>
        /// Holds designer components such as ImageCollection1; Dispose releases them before the
        /// base form is disposed.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// The finally block makes sure base.Dispose runs even if disposing the component container
        /// throws.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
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

        /// <summary>
        /// Designer setup of the controls. The BeginInit/EndInit and Suspend/ResumeLayout pairs
        /// delay layout until every property is set. The grid's DataMember "Appointments" set here
        /// is cleared by the AppointmentList setter once real data arrives.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(NoFutureBookingsSummaryReport));
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject2 = new DevExpress.Utils.SerializableAppearanceObject();
            this.SplitContainerControl1 = new DevExpress.XtraEditors.SplitContainerControl();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.chkFilter = new DevExpress.XtraEditors.CheckEdit();
            this.dteFrom = new DevExpress.XtraEditors.DateEdit();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnExcel = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
            this.dteTo = new DevExpress.XtraEditors.DateEdit();
            this.btnSaveLayout = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
            this.btnGo = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.grdAppointmentSummary = new DevExpress.XtraGrid.GridControl();
            this.gvAppointmentSummary = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colAppointmentGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnGoToClient = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.colClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClientFirstLastName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClientDateOfBirth = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAppointmentDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemDescription = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colLocation = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPractitionerFullName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAppointmentItemGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEmailAddress = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colHomePhoneNo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colWorkPhoneNo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colMobilePhoneNo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colHomeAddress = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ImageCollection1 = new DevExpress.Utils.ImageCollection(this.components);
            this.colGoToClient = new DevExpress.XtraGrid.Columns.GridColumn();
            ((System.ComponentModel.ISupportInitialize)(this.SplitContainerControl1)).BeginInit();
            this.SplitContainerControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkFilter.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdAppointmentSummary)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvAppointmentSummary)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnGoToClient)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ImageCollection1)).BeginInit();
            this.SuspendLayout();
            // 
            // SplitContainerControl1
            // 
            this.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.SplitContainerControl1.Horizontal = false;
            this.SplitContainerControl1.Location = new System.Drawing.Point(0, 0);
            this.SplitContainerControl1.Name = "SplitContainerControl1";
            this.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Top;
            this.SplitContainerControl1.Panel1.Controls.Add(this.LayoutControl1);
            this.SplitContainerControl1.Panel1.MinSize = 75;
            this.SplitContainerControl1.Panel1.Text = "Appointment Summary Report";
            this.SplitContainerControl1.Panel2.Controls.Add(this.grdAppointmentSummary);
            this.SplitContainerControl1.Panel2.Text = "Panel2";
            this.SplitContainerControl1.Size = new System.Drawing.Size(797, 439);
            this.SplitContainerControl1.SplitterPosition = 104;
            this.SplitContainerControl1.TabIndex = 2;
            this.SplitContainerControl1.Text = "SplitContainerControl1";
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.AllowCustomization = false;
            this.LayoutControl1.Controls.Add(this.chkFilter);
            this.LayoutControl1.Controls.Add(this.dteFrom);
            this.LayoutControl1.Controls.Add(this.btnClose);
            this.LayoutControl1.Controls.Add(this.btnExcel);
            this.LayoutControl1.Controls.Add(this.btnPrint);
            this.LayoutControl1.Controls.Add(this.dteTo);
            this.LayoutControl1.Controls.Add(this.btnSaveLayout);
            this.LayoutControl1.Controls.Add(this.btnPrintPreview);
            this.LayoutControl1.Controls.Add(this.btnGo);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem4});
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(797, 104);
            this.LayoutControl1.TabIndex = 9;
            this.LayoutControl1.Text = "LayoutControl1";
            this.LayoutControl1.LayoutUpgrade += new DevExpress.Utils.LayoutUpgradeEventHandler(this.LayoutControl1_LayoutUpgrade);
            // 
            // chkFilter
            // 
            this.chkFilter.Location = new System.Drawing.Point(585, 64);
            this.chkFilter.Name = "chkFilter";
            this.chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
            this.chkFilter.Size = new System.Drawing.Size(200, 19);
            this.chkFilter.StyleController = this.LayoutControl1;
            this.chkFilter.TabIndex = 11;
            this.chkFilter.CheckedChanged += new System.EventHandler(this.chkFilter_CheckedChanged);
            // 
            // dteFrom
            // 
            this.dteFrom.EditValue = null;
            this.dteFrom.Location = new System.Drawing.Point(67, 12);
            this.dteFrom.Name = "dteFrom";
            this.dteFrom.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ((System.Drawing.Image)(resources.GetObject("dteFrom.Properties.Buttons"))), new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, "", null, null, true)});
            this.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteFrom.Size = new System.Drawing.Size(121, 22);
            this.dteFrom.StyleController = this.LayoutControl1;
            this.dteFrom.TabIndex = 1;
            // 
            // btnClose
            // 
            this.btnClose.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnClose.Image = vellaLix.UI.My.Resources.Resources.close_16;
            this.btnClose.Location = new System.Drawing.Point(687, 38);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(98, 22);
            this.btnClose.StyleController = this.LayoutControl1;
            this.btnClose.TabIndex = 4;
            this.btnClose.Text = "Close";
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // btnExcel
            // 
            this.btnExcel.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnExcel.Image = vellaLix.UI.My.Resources.Resources.excel16;
            this.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.btnExcel.Location = new System.Drawing.Point(585, 38);
            this.btnExcel.Name = "btnExcel";
            this.btnExcel.Size = new System.Drawing.Size(98, 22);
            this.btnExcel.StyleController = this.LayoutControl1;
            this.btnExcel.TabIndex = 7;
            this.btnExcel.Click += new System.EventHandler(this.btnExcel_Click);
            // 
            // btnPrint
            // 
            this.btnPrint.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnPrint.Image = vellaLix.UI.My.Resources.Resources.printer_16;
            this.btnPrint.Location = new System.Drawing.Point(687, 12);
            this.btnPrint.Name = "btnPrint";
            this.btnPrint.Size = new System.Drawing.Size(98, 22);
            this.btnPrint.StyleController = this.LayoutControl1;
            this.btnPrint.TabIndex = 3;
            this.btnPrint.Text = "Print";
            this.btnPrint.Click += new System.EventHandler(this.btnPrint_Click);
            // 
            // dteTo
            // 
            this.dteTo.EditValue = null;
            this.dteTo.Location = new System.Drawing.Point(67, 38);
            this.dteTo.Name = "dteTo";
            this.dteTo.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ((System.Drawing.Image)(resources.GetObject("dteTo.Properties.Buttons"))), new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject2, "", null, null, true)});
            this.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteTo.Size = new System.Drawing.Size(121, 22);
            this.dteTo.StyleController = this.LayoutControl1;
            this.dteTo.TabIndex = 1;
            // 
            // btnSaveLayout
            // 
            this.btnSaveLayout.Location = new System.Drawing.Point(433, 7);
            this.btnSaveLayout.Name = "btnSaveLayout";
            this.btnSaveLayout.Size = new System.Drawing.Size(152, 22);
            this.btnSaveLayout.StyleController = this.LayoutControl1;
            this.btnSaveLayout.TabIndex = 8;
            this.btnSaveLayout.Text = "Save Report Layout";
            this.btnSaveLayout.Click += new System.EventHandler(this.btnSaveLayout_Click);
            // 
            // btnPrintPreview
            // 
            this.btnPrintPreview.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnPrintPreview.Image = vellaLix.UI.My.Resources.Resources.preview_16;
            this.btnPrintPreview.Location = new System.Drawing.Point(585, 12);
            this.btnPrintPreview.Name = "btnPrintPreview";
            this.btnPrintPreview.Size = new System.Drawing.Size(98, 22);
            this.btnPrintPreview.StyleController = this.LayoutControl1;
            this.btnPrintPreview.TabIndex = 2;
            this.btnPrintPreview.Text = "Preview";
            this.btnPrintPreview.Click += new System.EventHandler(this.btnPrintPreview_Click);
            // 
            // btnGo
            // 
            this.btnGo.Image = vellaLix.UI.My.Resources.Resources.next_16;
            this.btnGo.Location = new System.Drawing.Point(192, 38);
            this.btnGo.Name = "btnGo";
            this.btnGo.Size = new System.Drawing.Size(334, 22);
            this.btnGo.StyleController = this.LayoutControl1;
            this.btnGo.TabIndex = 6;
            this.btnGo.Text = "Go";
            this.btnGo.Click += new System.EventHandler(this.btnGo_Click);
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.btnSaveLayout;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(426, 0);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(163, 35);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem1,
            this.LayoutControlItem2,
            this.LayoutControlItem8,
            this.LayoutControlItem5,
            this.LayoutControlItem7,
            this.LayoutControlItem6,
            this.LayoutControlItem11,
            this.EmptySpaceItem2,
            this.LayoutControlItem3,
            this.EmptySpaceItem3,
            this.EmptySpaceItem1});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(797, 104);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.dteFrom;
            this.LayoutControlItem1.CustomizationFormText = "From...";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(180, 26);
            this.LayoutControlItem1.Text = "From...";
            this.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(50, 20);
            this.LayoutControlItem1.TextToControlDistance = 5;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.dteTo;
            this.LayoutControlItem2.CustomizationFormText = "To...";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(180, 58);
            this.LayoutControlItem2.Text = "To...";
            this.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(50, 20);
            this.LayoutControlItem2.TextToControlDistance = 5;
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.btnClose;
            this.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
            this.LayoutControlItem8.Location = new System.Drawing.Point(675, 26);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(102, 26);
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem8.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.btnPrintPreview;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(573, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(102, 26);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.btnPrint;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(675, 0);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(102, 26);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.btnExcel;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(573, 26);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(102, 26);
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem11
            // 
            this.LayoutControlItem11.Control = this.chkFilter;
            this.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11";
            this.LayoutControlItem11.Location = new System.Drawing.Point(573, 52);
            this.LayoutControlItem11.Name = "LayoutControlItem11";
            this.LayoutControlItem11.Size = new System.Drawing.Size(204, 32);
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem11.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(518, 0);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(55, 84);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnGo;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(180, 26);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(338, 26);
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.Location = new System.Drawing.Point(180, 52);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(338, 32);
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new System.Drawing.Point(180, 0);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(338, 26);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // grdAppointmentSummary
            // 
            this.grdAppointmentSummary.DataMember = "Appointments";
            this.grdAppointmentSummary.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdAppointmentSummary.Location = new System.Drawing.Point(0, 0);
            this.grdAppointmentSummary.MainView = this.gvAppointmentSummary;
            this.grdAppointmentSummary.Name = "grdAppointmentSummary";
            this.grdAppointmentSummary.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.btnGoToClient});
            this.grdAppointmentSummary.Size = new System.Drawing.Size(797, 330);
            this.grdAppointmentSummary.TabIndex = 0;
            this.grdAppointmentSummary.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvAppointmentSummary});
            // 
            // gvAppointmentSummary
            // 
            this.gvAppointmentSummary.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colAppointmentGUID,
            this.colClientGUID,
            this.colClientFirstLastName,
            this.colClientDateOfBirth,
            this.colAppointmentDate,
            this.colItemDescription,
            this.colLocation,
            this.colPractitionerFullName,
            this.colAppointmentItemGUID,
            this.colEmailAddress,
            this.colHomePhoneNo,
            this.colWorkPhoneNo,
            this.colMobilePhoneNo,
            this.colHomeAddress,
            this.colGoToClient});
            this.gvAppointmentSummary.CustomizationFormBounds = new System.Drawing.Rectangle(1712, 426, 208, 189);
            this.gvAppointmentSummary.GridControl = this.grdAppointmentSummary;
            this.gvAppointmentSummary.GroupSummary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "ItemDescription", null, "Consult Type Count: {0}"),
            new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "PractitionerFullName", this.colPractitionerFullName, "Count: {0}")});
            this.gvAppointmentSummary.Images = this.ImageCollection1;
            this.gvAppointmentSummary.Name = "gvAppointmentSummary";
            this.gvAppointmentSummary.OptionsLayout.LayoutVersion = "5";
            this.gvAppointmentSummary.OptionsPrint.ExpandAllGroups = false;
            this.gvAppointmentSummary.OptionsView.EnableAppearanceEvenRow = true;
            this.gvAppointmentSummary.OptionsView.EnableAppearanceOddRow = true;
            this.gvAppointmentSummary.OptionsView.RowAutoHeight = true;
            this.gvAppointmentSummary.OptionsView.ShowAutoFilterRow = true;
            this.gvAppointmentSummary.OptionsView.ShowFooter = true;
            this.gvAppointmentSummary.ViewCaption = "No Future Bookings Summary Report";
            this.gvAppointmentSummary.CustomDrawEmptyForeground += new DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler(this.gvAppointmentSummary_CustomDrawEmptyForeground);
            this.gvAppointmentSummary.CustomUnboundColumnData += new DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler(this.gvAppointmentSummary_CustomUnboundColumnData);
            // 
            // colAppointmentGUID
            // 
            this.colAppointmentGUID.Caption = "Appointment GUID";
            this.colAppointmentGUID.FieldName = "AppointmentGUID";
            this.colAppointmentGUID.Name = "colAppointmentGUID";
            this.colAppointmentGUID.OptionsColumn.AllowEdit = false;
            this.colAppointmentGUID.Width = 101;
            // 
            // btnGoToClient
            // 
            this.btnGoToClient.AutoHeight = false;
            this.btnGoToClient.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnGoToClient.Name = "btnGoToClient";
            this.btnGoToClient.ReadOnly = true;
            this.btnGoToClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            this.btnGoToClient.ButtonClick += new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(this.btnGoToClient_ButtonClick);
            // 
            // colClientGUID
            // 
            this.colClientGUID.Caption = "Client GUID";
            this.colClientGUID.FieldName = "ClientGUID";
            this.colClientGUID.Name = "colClientGUID";
            this.colClientGUID.OptionsColumn.AllowEdit = false;
            this.colClientGUID.Width = 67;
            // 
            // colClientFirstLastName
            // 
            this.colClientFirstLastName.Caption = "Client Name";
            this.colClientFirstLastName.FieldName = "ClientFirstLastName";
            this.colClientFirstLastName.ImageIndex = 1;
            this.colClientFirstLastName.Name = "colClientFirstLastName";
            this.colClientFirstLastName.OptionsColumn.AllowEdit = false;
            this.colClientFirstLastName.Visible = true;
            this.colClientFirstLastName.VisibleIndex = 0;
            this.colClientFirstLastName.Width = 98;
            // 
            // colClientDateOfBirth
            // 
            this.colClientDateOfBirth.Caption = "Date of Birth";
            this.colClientDateOfBirth.FieldName = "DateOfBirth";
            this.colClientDateOfBirth.Name = "colClientDateOfBirth";
            this.colClientDateOfBirth.Visible = true;
            this.colClientDateOfBirth.VisibleIndex = 1;
            // 
            // colAppointmentDate
            // 
            this.colAppointmentDate.Caption = "Last Appointment Date";
            this.colAppointmentDate.FieldName = "AppointmentDate";
            this.colAppointmentDate.Name = "colAppointmentDate";
            this.colAppointmentDate.Visible = true;
            this.colAppointmentDate.VisibleIndex = 2;
            // 
            // colItemDescription
            // 
            this.colItemDescription.Caption = "Last Appt Description";
            this.colItemDescription.FieldName = "ItemDescription";
            this.colItemDescription.ImageIndex = 5;
            this.colItemDescription.Name = "colItemDescription";
            this.colItemDescription.OptionsColumn.AllowEdit = false;
            this.colItemDescription.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ItemDescription", "Count: {0}")});
            this.colItemDescription.Visible = true;
            this.colItemDescription.VisibleIndex = 3;
            this.colItemDescription.Width = 158;
            // 
            // colLocation
            // 
            this.colLocation.Caption = "Last Appt Location";
            this.colLocation.FieldName = "Location";
            this.colLocation.ImageIndex = 6;
            this.colLocation.Name = "colLocation";
            this.colLocation.OptionsColumn.AllowEdit = false;
            this.colLocation.Visible = true;
            this.colLocation.VisibleIndex = 4;
            // 
            // colPractitionerFullName
            // 
            this.colPractitionerFullName.Caption = "Last Appt Practitioner";
            this.colPractitionerFullName.FieldName = "PractitionerFullName";
            this.colPractitionerFullName.ImageIndex = 3;
            this.colPractitionerFullName.Name = "colPractitionerFullName";
            this.colPractitionerFullName.OptionsColumn.AllowEdit = false;
            this.colPractitionerFullName.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PractitionerFullName", "Count: {0}")});
            this.colPractitionerFullName.Visible = true;
            this.colPractitionerFullName.VisibleIndex = 5;
            this.colPractitionerFullName.Width = 96;
            // 
            // colAppointmentItemGUID
            // 
            this.colAppointmentItemGUID.Caption = "Item ID";
            this.colAppointmentItemGUID.FieldName = "Item";
            this.colAppointmentItemGUID.Name = "colAppointmentItemGUID";
            this.colAppointmentItemGUID.OptionsColumn.AllowEdit = false;
            this.colAppointmentItemGUID.Width = 48;
            // 
            // colEmailAddress
            // 
            this.colEmailAddress.Caption = "Email Address";
            this.colEmailAddress.FieldName = "EmailAddress";
            this.colEmailAddress.Image = vellaLix.UI.My.Resources.Resources.mail_16;
            this.colEmailAddress.Name = "colEmailAddress";
            this.colEmailAddress.Visible = true;
            this.colEmailAddress.VisibleIndex = 6;
            // 
            // colHomePhoneNo
            // 
            this.colHomePhoneNo.Caption = "Home Phone No";
            this.colHomePhoneNo.FieldName = "HomePhoneNo";
            this.colHomePhoneNo.Image = vellaLix.UI.My.Resources.Resources.telephone_16;
            this.colHomePhoneNo.Name = "colHomePhoneNo";
            this.colHomePhoneNo.Visible = true;
            this.colHomePhoneNo.VisibleIndex = 7;
            // 
            // colWorkPhoneNo
            // 
            this.colWorkPhoneNo.Caption = "Work Phone No";
            this.colWorkPhoneNo.FieldName = "WorkPhoneNo";
            this.colWorkPhoneNo.Image = vellaLix.UI.My.Resources.Resources.telephone_16;
            this.colWorkPhoneNo.Name = "colWorkPhoneNo";
            this.colWorkPhoneNo.Visible = true;
            this.colWorkPhoneNo.VisibleIndex = 8;
            // 
            // colMobilePhoneNo
            // 
            this.colMobilePhoneNo.Caption = "Mobile Phone No";
            this.colMobilePhoneNo.FieldName = "MobilePhoneNo";
            this.colMobilePhoneNo.Image = vellaLix.UI.My.Resources.Resources.telephone_16;
            this.colMobilePhoneNo.Name = "colMobilePhoneNo";
            this.colMobilePhoneNo.Visible = true;
            this.colMobilePhoneNo.VisibleIndex = 9;
            // 
            // colHomeAddress
            // 
            this.colHomeAddress.Caption = "Home Address";
            this.colHomeAddress.FieldName = "HomeAddress";
            this.colHomeAddress.Name = "colHomeAddress";
            this.colHomeAddress.Visible = true;
            this.colHomeAddress.VisibleIndex = 10;
            // 
            // ImageCollection1
            // 
            this.ImageCollection1.ImageStream = ((DevExpress.Utils.ImageCollectionStreamer)(resources.GetObject("ImageCollection1.ImageStream")));
            // 
            // colGoToClient
            // 
            this.colGoToClient.Caption = "Go To Client...";
            this.colGoToClient.ColumnEdit = this.btnGoToClient;
            this.colGoToClient.Name = "colGoToClient";
            this.colGoToClient.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.colGoToClient.OptionsColumn.AllowIncrementalSearch = false;
            this.colGoToClient.OptionsColumn.AllowMove = false;
            this.colGoToClient.OptionsColumn.AllowShowHide = false;
            this.colGoToClient.Visible = true;
            this.colGoToClient.VisibleIndex = 11;
            // 
            // NoFutureBookingsSummaryReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(797, 439);
            this.Controls.Add(this.SplitContainerControl1);
            this.Name = "NoFutureBookingsSummaryReport";
            this.Text = "No Future Bookings Summary Report";
            ((System.ComponentModel.ISupportInitialize)(this.SplitContainerControl1)).EndInit();
            this.SplitContainerControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkFilter.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdAppointmentSummary)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvAppointmentSummary)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnGoToClient)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ImageCollection1)).EndInit();
            this.ResumeLayout(false);

        }

        internal DevExpress.XtraEditors.SplitContainerControl SplitContainerControl1;
        internal DevExpress.XtraEditors.SimpleButton btnExcel;
        internal DevExpress.XtraEditors.SimpleButton btnGo;
        internal DevExpress.XtraEditors.SimpleButton btnClose;
        internal DevExpress.XtraEditors.SimpleButton btnPrint;
        internal DevExpress.XtraEditors.SimpleButton btnPrintPreview;
        internal DevExpress.XtraEditors.DateEdit dteTo;
        internal DevExpress.XtraEditors.DateEdit dteFrom;
        internal DevExpress.XtraGrid.GridControl grdAppointmentSummary;
        internal DevExpress.XtraGrid.Views.Grid.GridView gvAppointmentSummary;
        internal DevExpress.XtraGrid.Columns.GridColumn colAppointmentGUID;
        internal DevExpress.XtraGrid.Columns.GridColumn colClientGUID;
        internal DevExpress.XtraGrid.Columns.GridColumn colClientFirstLastName;
        internal DevExpress.XtraGrid.Columns.GridColumn colPractitionerFullName;
        internal DevExpress.XtraGrid.Columns.GridColumn colAppointmentItemGUID;
        internal DevExpress.XtraGrid.Columns.GridColumn colItemDescription;
        internal DevExpress.XtraEditors.SimpleButton btnSaveLayout;
        internal DevExpress.Utils.ImageCollection ImageCollection1;
        internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2;
        internal DevExpress.XtraGrid.Columns.GridColumn colLocation;
        internal DevExpress.XtraEditors.CheckEdit chkFilter;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11;
        internal DevExpress.XtraGrid.Columns.GridColumn colAppointmentDate;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
        internal DevExpress.XtraGrid.Columns.GridColumn colClientDateOfBirth;
        internal DevExpress.XtraGrid.Columns.GridColumn colEmailAddress;
        internal DevExpress.XtraGrid.Columns.GridColumn colHomePhoneNo;
        internal DevExpress.XtraGrid.Columns.GridColumn colHomeAddress;
        internal DevExpress.XtraGrid.Columns.GridColumn colWorkPhoneNo;
        internal DevExpress.XtraGrid.Columns.GridColumn colMobilePhoneNo;
        internal DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToClient;
        internal DevExpress.XtraGrid.Columns.GridColumn colGoToClient;

        /// <summary>
        /// Created last in the constructor with this form as its view; btnGo_Click calls it to
        /// fetch the report rows.
        /// </summary>
        private vellaLix.MPPresenter.NoFutureBookingsSummaryReportPresenter presenter;
        /// <summary>
        /// Registry path for the saved grid layout; Load also uses it with "Temp" appended for the
        /// designer-default snapshot.
        /// </summary>
        private string regKeyAppointmentSummaryReport;

        /// <summary>
        /// The event handlers are attached before InitializeComponent, so Load runs only after the
        /// controls and the presenter exist. InitialiseFlyout must follow InitializeComponent
        /// because it needs LayoutControl1.
        /// </summary>
        public NoFutureBookingsSummaryReport() : base()
        {
            FormClosing += TransactionSummary_FormClosing;
            Load += TransactionSummary_Load;
            regKeyAppointmentSummaryReport = "Software\\symeLin\\vellaLix\\layouts\\NoFutureBookingsSummaryReport";
            InitializeComponent();
            InitialiseFlyout();
            MainForm.GridShowFindPanelAndDisableFilters(gvAppointmentSummary);
            this.presenter = new vellaLix.MPPresenter.NoFutureBookingsSummaryReportPresenter(this);

        }
        /// <summary>
        /// Runs the report only when ValidateInputs passes. The wait dialog is hidden in finally,
        /// so it closes even when the presenter throws. Columns are best-fitted after the presenter
        /// has set AppointmentList.
        /// </summary>
        private void btnGo_Click(object sender, System.EventArgs e)
        {
            if (ValidateInputs())
            {
                try
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
                    presenter.GetNoFutureAppointmentList();
                    gvAppointmentSummary.BestFitColumns();
                }
                catch (Exception ex)
                {
                    XtraMessageBox.Show("Error retrieving Appointments data.\r\n" + ex.Message, "Appointments Summary Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);

                }
                finally
                {

                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }
        }
        /// <summary>
        /// Reads straight from the From editor; ValidateInputs treats DateTime.MinValue here as a
        /// date that has not been entered.
        /// </summary>
        public System.DateTime StartDate
        {
            get
            {

                return dteFrom.DateTime;
            }
            set
            {
                dteFrom.DateTime = value;
            }
        }

        /// <summary>
        /// Reads straight from the To editor, with the same DateTime.MinValue convention as
        /// StartDate.
        /// </summary>
        public System.DateTime EndDate
        {
            get
            {
                return dteTo.DateTime;
            }
            set
            {
                dteTo.DateTime = value;
            }
        }

        /// <summary>
        /// Checks in a fixed order: 'To' is set, then 'From' is set, then 'To' is not earlier than
        /// 'From'. Only the first failure is reported. Equal dates pass, because only a negative
        /// comparison is rejected.
        /// </summary>
        private bool ValidateInputs()
        {
            if (System.DateTime.Compare(EndDate, DateTime.MinValue) == 0 | System.DateTime.Compare(EndDate, DateTime.MinValue) == 0)
            {
                XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
                return false;
            }
            else if (System.DateTime.Compare(StartDate, DateTime.MinValue) == 0 | System.DateTime.Compare(StartDate, DateTime.MinValue) == 0)
            {
                XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
                return false;
            }
            else if (System.DateTime.Compare(EndDate, StartDate) < 0)
            {
                XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
                return false;
            }

            return true;

        }

        /// <summary>
        /// Persists the user's current grid layout on every close, so the next Load can restore it.
        /// </summary>
        private void TransactionSummary_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
        {
            gvAppointmentSummary.SaveLayoutToRegistry(regKeyAppointmentSummaryReport);
        }

        /// <summary>
        /// Default range: From is two years before today and To is one year after From, so a run on
        /// any day covers the year that ended a year ago. The designer layout is saved to the Temp
        /// key before any restore. When UpdateRequired is set, that fresh snapshot is restored
        /// instead of the stored user layout.
        /// </summary>
        private void TransactionSummary_Load(object sender, System.EventArgs e)
        {
            // DateAndTime.DateAdd with DateInterval.Year and -2 moves today back two calendar
            // years.
            dteFrom.DateTime = DateAndTime.DateAdd(DateInterval.Year, -2, System.DateTime.Today);
            dteTo.DateTime = dteFrom.DateTime.AddYears(1);
            gvAppointmentSummary.SaveLayoutToRegistry(regKeyAppointmentSummaryReport + "Temp");
            if (UpdateRequired)
            {
                gvAppointmentSummary.RestoreLayoutFromRegistry(regKeyAppointmentSummaryReport + "Temp");
            }
            else
            {
                gvAppointmentSummary.RestoreLayoutFromRegistry(regKeyAppointmentSummaryReport);
            }

        }

        /// <summary>
        /// Closing triggers TransactionSummary_FormClosing, which saves the grid layout.
        /// </summary>
        private void btnClose_Click(object sender, System.EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// Builds a fresh document with GetLink and shows it in a ribbon preview using this form's
        /// look and feel. If the grid reports printing unavailable, it shows the resource warning
        /// instead.
        /// </summary>
        private void btnPrintPreview_Click(System.Object sender, System.EventArgs e)
        {
            if (grdAppointmentSummary.IsPrintingAvailable)
            {
                var LinkWithEvents = GetLink();
                LinkWithEvents.ShowRibbonPreview(this.LookAndFeel);
            }
            else
            {
                XtraMessageBox.Show(vellaLix.UI.My.Resources.Resources.PrintingSubsystem, vellaLix.UI.My.Resources.Resources.PrintErr, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// A new PrintingSystem and link are created on every call, so each preview or print
        /// reflects the grid's current rows and date range. The page is A4 landscape with 25-unit
        /// margins on each side. CreateDocument runs before returning, so callers get a document
        /// whose pages are already generated.
        /// </summary>
        DevExpress.XtraPrinting.PrintableComponentLink GetLink()
        {
            //* begin - initialize print system and printable link

            var ps = new DevExpress.XtraPrinting.PrintingSystem();
            var LinkWithEvents = new DevExpress.XtraPrinting.PrintableComponentLink(ps);


            // Prints the grid control itself, so the grouping, sorting and footer summaries
            // currently shown in the grid carry into the document.
            LinkWithEvents.Component = grdAppointmentSummary;
            LinkWithEvents.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
            LinkWithEvents.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;
            LinkWithEvents.PaperKind = System.Drawing.Printing.PaperKind.A4;
            var Margins = LinkWithEvents.Margins;
            Margins.Left = 25;
            Margins.Right = 25;
            Margins.Top = 25;
            Margins.Bottom = 25;
            LinkWithEvents.Landscape = true;
            LinkWithEvents.CreateDocument();

            return LinkWithEvents;
        }

        /// <summary>
        /// Same path as preview, but opens the print dialog on the generated document.
        /// </summary>
        private void btnPrint_Click(System.Object sender, System.EventArgs e)
        {
            if (grdAppointmentSummary.IsPrintingAvailable)
            {
                var LinkWithEvents = GetLink();
                LinkWithEvents.PrintDlg();
            }
            else
            {
                XtraMessageBox.Show(vellaLix.UI.My.Resources.Resources.PrintingSubsystem, vellaLix.UI.My.Resources.Resources.PrintErr, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
            }
        }
        /// <summary>
        /// Draws a centred, bold 12-point Tahoma title across the full page width in a 50-unit
        /// band. The dates are read from the editors when the document is created, so the title
        /// follows the range currently in the From/To boxes.
        /// </summary>
        private void PrintableComponentLink1_CreateReportHeaderArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
        {

            string reportHeader = "No Future Bookings Summary Report - " + dteFrom.DateTime.Date.ToShortDateString() + " - " + dteTo.DateTime.Date.ToShortDateString();
            e.Graph.StringFormat = new DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center);
            e.Graph.Font = new System.Drawing.Font("Tahoma", 12, FontStyle.Bold);
            RectangleF r = new RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50);
            e.Graph.DrawString(reportHeader, System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
        }

        /// <summary>
        /// Both bricks start in a zero-width rectangle and use AutoWidth to size to their text.
        /// "Page {0} of {1}" is aligned to the far (right) side and the current date/time to the
        /// near (left) side of the footer.
        /// </summary>
        private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
        {

            string s1 = "Page {0} of {1}";
            e.Graph.Font = e.Graph.DefaultFont;
            e.Graph.BackColor = Color.Transparent;
            RectangleF pageInfoRect = new RectangleF(0, 0, 0, e.Graph.Font.Height);
            DevExpress.XtraPrinting.PageInfoBrick brick1 = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, s1, System.Drawing.Color.Black, pageInfoRect, DevExpress.XtraPrinting.BorderSide.None);
            brick1.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far;
            brick1.AutoWidth = true;

            DevExpress.XtraPrinting.PageInfoBrick brick2 = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", System.Drawing.Color.Black, pageInfoRect, DevExpress.XtraPrinting.BorderSide.None);
            brick2.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near;
            brick2.AutoWidth = true;
        }

        /// <summary>
        /// Paints a fixed message into the empty-rows area whenever the view has no rows to show,
        /// including before the first run.
        /// </summary>
        private void gvAppointmentSummary_CustomDrawEmptyForeground(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e)
        {

            string text = "No data available for the selected timeframe";
            DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo vi = (DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)((GridView)sender).GetViewInfo();
            Font font = new Font("Tahoma", 8, FontStyle.Regular);
            System.Drawing.Rectangle r = vi.ViewRects.EmptyRows;
            e.Graphics.DrawString(text, font, System.Drawing.Brushes.Black, r);


        }

        /// <summary>
        /// The export file name carries both dates in yyyyMMdd form, giving for example
        /// NoFutureBookingsSummaryReport_&lt;from&gt;_&lt;to&gt;. The actual export is done by
        /// MainForm.ExportReportToExcel.
        /// </summary>
        private void btnExcel_Click(object sender, System.EventArgs e)
        {
            MainForm.ExportReportToExcel((GridView)grdAppointmentSummary.DefaultView, "NoFutureBookingsSummaryReport_" + Strings.Format(dteFrom.DateTime, "yyyyMMdd") + "_" + Strings.Format(dteTo.DateTime, "yyyyMMdd"));
        }

        /// <summary>
        /// Kept alongside the grid binding so the unbound-column handler can read source rows by
        /// index.
        /// </summary>
        private DataTable _appointmentList;
        /// <summary>
        /// Write-only result setter. The DataMember is cleared after assignment so the grid binds
        /// to the table directly rather than to the designer's "Appointments" member, which a plain
        /// DataTable does not have.
        /// </summary>
        public DataTable AppointmentList
        {
            set
            {
                _appointmentList = value;
                if (value != null)
                {
                    grdAppointmentSummary.DataSource = _appointmentList;
                }
                else
                {
                    grdAppointmentSummary.DataSource = null;
                }
                grdAppointmentSummary.DataMember = "";
            }
        }
        /// <summary>
        /// Supplies only the unbound "Duration" field, and only on read. The value is the minute
        /// difference between AppointmentStartTime and AppointmentendTime in the row at
        /// ListSourceRowIndex; for example 09:00 to 09:45 yields 45. Any failure, such as a missing
        /// column or a null time, is swallowed and leaves the cell empty.
        /// </summary>
        private void gvAppointmentSummary_CustomUnboundColumnData(object sender, CustomColumnDataEventArgs e)
        {
            if (string.Compare(e.Column.FieldName, "Duration", false) == 0 & e.IsGetData)
            {
                try
                {
                    // ListSourceRowIndex indexes the bound table, not the sorted or filtered view,
                    // which is why _appointmentList.Rows can be used directly.
                    DataRow aRow = _appointmentList.Rows[e.ListSourceRowIndex];
                    e.Value = DateAndTime.DateDiff(DateInterval.Minute, Convert.ToDateTime(aRow["AppointmentStartTime"]), Convert.ToDateTime(aRow["AppointmentendTime"]), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>
        /// Saves the current grid layout to an XML file chosen by the user, defaulting to
        /// NoFutureBookingsSummary.xml in My Documents. Nothing is written if the dialog is
        /// cancelled or returns an empty name.
        /// </summary>
        private void btnSaveLayout_Click(object sender, System.EventArgs e)
        {
            SaveFileDialog saveFileDialog = new SaveFileDialog();
            saveFileDialog.Title = "Save to location...";
            saveFileDialog.AddExtension = true;
            saveFileDialog.DefaultExt = "xml";
            saveFileDialog.FileName = "NoFutureBookingsSummary.xml";
            saveFileDialog.InitialDirectory = My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
            saveFileDialog.Filter = "XML Layout files (*.xml)|*.xml";
            if (saveFileDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK && !String.IsNullOrEmpty(saveFileDialog.FileName))
                gvAppointmentSummary.SaveLayoutToXml(saveFileDialog.FileName);
            saveFileDialog = null;
        }
        /// <summary>
        /// Set only by LayoutControl1's LayoutUpgrade event. When true, Load restores the designer
        /// snapshot instead of the stored layout.
        /// </summary>
        private bool UpdateRequired = false;
        private void LayoutControl1_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            UpdateRequired = true;
        }

        /// <summary>
        /// Checked shows the auto-filter row, smart-tag header filter buttons and the default
        /// filter panel. Unchecked hides the row and the filter panel and returns the header
        /// buttons to their default mode.
        /// </summary>
        private void chkFilter_CheckedChanged(object sender, System.EventArgs e)
        {
            gvAppointmentSummary.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
            if (chkFilter.Checked)
            {
                gvAppointmentSummary.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag;
                gvAppointmentSummary.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Default;
            }
            else
            {
                gvAppointmentSummary.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
                gvAppointmentSummary.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            }

        }

        /// <summary>
        /// Taken from the application's current user each time it is read, not cached on the form.
        /// </summary>
        public int UserID
        {
            get
            {
                return My.MyApplication.CurrentUser.UserID;
            }
        }

        /// <summary>
        /// Flyout warning control owned by this form; it stays null until InitialiseFlyout runs.
        /// </summary>
        private ReportFlyoutWarning _fp;

        /// <summary>
        /// Depends on InitialiseFlyout having created _fp; the constructor makes that call.
        /// </summary>
        public void ShowFlyout()
        {
            _fp.FlyoutPanel1.ShowPopup();
        }


        /// <summary>
        /// Adds the flyout control to the form with LayoutControl1 as the owner of its panel. The
        /// panel is then hidden immediately, so it appears only when ShowFlyout is called.
        /// </summary>
        public void InitialiseFlyout()
        {
            // Create an instance and use the 'Controls' property
            // to access the panel at run time   
            _fp = new ReportFlyoutWarning();
            //Set Owner control
            _fp.FlyoutPanel1.OwnerControl = LayoutControl1;
            // Add this panel to the current form 
            Controls.Add(_fp);
            _fp.FlyoutPanel1.HidePopup(true);

        }

        /// <summary>
        /// Opens the client form for the focused row's ClientGUID, using an empty Guid when the
        /// cell is null. The form is parented to the open MainForm as an MDI child, and it is shown
        /// and activated before its details are loaded.
        /// </summary>
        private void btnGoToClient_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            object aGuid = gvAppointmentSummary.GetFocusedRowCellValue(colClientGUID);
            Guid guid = aGuid == null ? new Guid() : (Guid)aGuid;
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading Client Details...");
            var frm = MainForm.GetClientForm();
            frm.MdiParent = My.MyProject.Application.OpenForms["MainForm"];
            frm.Show();
            frm.Activate();
            frm.LoadClientDetails(guid);
        }

    }


}
