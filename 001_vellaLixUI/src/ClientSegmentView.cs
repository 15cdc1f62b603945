/*
 * Lets a user pick one or more segments, preview which clients would be allocated to them, tick
 * rows, and commit only the ticked ones. The presenter, created with this view as its
 * IClientSegment, supplies the client and segment lists through the two setters. "Preview Results"
 * builds ClientSegmentList from the presenter's existing rows plus new pairs of unallocated client
 * and checked segment, then binds that same collection to the grid. The select buttons toggle
 * IsSelected on the bound rows, and ApplyChanges deletes unticked rows before calling
 * presenter.Update. Deletion goes through a referential-integrity check, and if that fails, the
 * host's related-records display is shown instead.
 */
using System;
using System.Windows.Forms;
using System.Linq;
using DevExpress.Xpo;
using System.Collections.Generic;
using DevExpress.XtraSplashScreen;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using vellaLix.Data;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
    /// <summary>
    /// Serves two callers: the presenter, through IClientSegment, and the host maintenance screen,
    /// through IMaintenanceControlGrid calls such as ApplyChanges, DeleteRecord, ExcelExport and
    /// PrintGrid.
    /// </summary>
    public class ClientSegmentView : UserControl, IClientSegment, IMaintenanceControlGrid
    {

        #region Automated Methods

        private System.ComponentModel.IContainer components;

        internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
        internal DevExpress.XtraEditors.CheckedComboBoxEdit ccbSegmentForUnlisted;
        internal DevExpress.XtraEditors.SimpleButton sbPreviewResult;
        internal DevExpress.XtraEditors.SimpleButton sbSelectNone;
        internal DevExpress.XtraEditors.SimpleButton sbSelectAll;
        internal DevExpress.XtraEditors.CheckEdit ceIncludeClientsWithExistingSegments;
        internal DevExpress.XtraGrid.GridControl gcClientListAllocation;
        internal DevExpress.XtraGrid.Views.Grid.GridView gvClientListAllocation;
        /// <summary>
        /// Bound to IDField but never made visible; DeleteRecord and GetRecord read the focused
        /// row's GUID through this column.
        /// </summary>
        internal DevExpress.XtraGrid.Columns.GridColumn GridColumn1;
        /// <summary>
        /// The field name "Segment!" binds the referenced Segment object itself, which is why
        /// repoSegmentLUE uses "This" as its ValueMember.
        /// </summary>
        internal DevExpress.XtraGrid.Columns.GridColumn colSegment;
        internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentLUE;
        /// <summary>
        /// The field name "Client!Key" binds the key of the referenced Client, matching the
        /// "ClientGUID" ValueMember of repoSegmentClientLUE.
        /// </summary>
        internal DevExpress.XtraGrid.Columns.GridColumn colClient;
        internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentClientLUE;
        internal DevExpress.XtraGrid.Columns.GridColumn colIsSelected;
        internal DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit repoIsSelectedCE;
        internal DevExpress.XtraEditors.CheckEdit ceGroupAllocationList;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11;
        internal DevExpress.XtraLayout.SplitterItem SplitterItem1;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6;

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// The left panel holds the segment picker, the include-existing checkbox, the info text
        /// and the preview button; a splitter separates it from the select buttons, the group
        /// checkbox and the grid. The lookup editors are registered here but only attached to their
        /// columns at preview time.
        /// </summary>
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ClientSegmentView));
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            ceGroupAllocationList = new DevExpress.XtraEditors.CheckEdit();
            gcClientListAllocation = new DevExpress.XtraGrid.GridControl();
            gvClientListAllocation = new DevExpress.XtraGrid.Views.Grid.GridView();
            GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
            colIsSelected = new DevExpress.XtraGrid.Columns.GridColumn();
            repoIsSelectedCE = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            colSegment = new DevExpress.XtraGrid.Columns.GridColumn();
            colClient = new DevExpress.XtraGrid.Columns.GridColumn();
            repoSegmentLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            repoSegmentClientLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            ceIncludeClientsWithExistingSegments = new DevExpress.XtraEditors.CheckEdit();
            sbSelectNone = new DevExpress.XtraEditors.SimpleButton();
            sbSelectAll = new DevExpress.XtraEditors.SimpleButton();
            sbPreviewResult = new DevExpress.XtraEditors.SimpleButton();
            ccbSegmentForUnlisted = new DevExpress.XtraEditors.CheckedComboBoxEdit();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            SplitterItem1 = new DevExpress.XtraLayout.SplitterItem();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)(LayoutControl1)).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(ceGroupAllocationList.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(gcClientListAllocation)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(gvClientListAllocation)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(repoIsSelectedCE)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(repoSegmentLUE)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(repoSegmentClientLUE)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(ceIncludeClientsWithExistingSegments.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(ccbSegmentForUnlisted.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlGroup3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlGroup4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(EmptySpaceItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(EmptySpaceItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(SplitterItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem6)).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(ceGroupAllocationList);
            LayoutControl1.Controls.Add(gcClientListAllocation);
            LayoutControl1.Controls.Add(ceIncludeClientsWithExistingSegments);
            LayoutControl1.Controls.Add(sbSelectNone);
            LayoutControl1.Controls.Add(sbSelectAll);
            LayoutControl1.Controls.Add(sbPreviewResult);
            LayoutControl1.Controls.Add(ccbSegmentForUnlisted);
            LayoutControl1.Dock = DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(902, 364, 250, 350);
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(778, 549);
            LayoutControl1.TabIndex = 2;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // ceGroupAllocationList
            // 
            ceGroupAllocationList.Location = new System.Drawing.Point(481, 24);
            ceGroupAllocationList.Name = "ceGroupAllocationList";
            ceGroupAllocationList.Properties.Caption = "Group by Segment";
            ceGroupAllocationList.Size = new System.Drawing.Size(115, 19);
            ceGroupAllocationList.StyleController = LayoutControl1;
            ceGroupAllocationList.TabIndex = 5;
            ceGroupAllocationList.CheckedChanged += new EventHandler(ceGroupAllocationList_CheckedChanged);
            // 
            // gcClientListAllocation
            // 
            gcClientListAllocation.Location = new System.Drawing.Point(262, 50);
            gcClientListAllocation.MainView = gvClientListAllocation;
            gcClientListAllocation.Name = "gcClientListAllocation";
            gcClientListAllocation.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { repoSegmentLUE, repoSegmentClientLUE, repoIsSelectedCE });
            gcClientListAllocation.ShowOnlyPredefinedDetails = true;
            gcClientListAllocation.Size = new System.Drawing.Size(492, 475);
            gcClientListAllocation.TabIndex = 3;
            gcClientListAllocation.UseEmbeddedNavigator = true;
            gcClientListAllocation.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { gvClientListAllocation });
            gcClientListAllocation.EmbeddedNavigator.ButtonClick += new DevExpress.XtraEditors.NavigatorButtonClickEventHandler(MaintenanceGridControl_EmbeddedNavigator_ButtonClick);
            // 
            // gvClientListAllocation
            // 
            gvClientListAllocation.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { GridColumn1, colIsSelected, colSegment, colClient });
            gvClientListAllocation.GridControl = gcClientListAllocation;
            gvClientListAllocation.Name = "gvClientListAllocation";
            gvClientListAllocation.OptionsFind.AlwaysVisible = true;
            gvClientListAllocation.OptionsView.EnableAppearanceEvenRow = true;
            gvClientListAllocation.OptionsView.EnableAppearanceOddRow = true;
            gvClientListAllocation.OptionsView.ShowGroupPanel = false;
            gvClientListAllocation.OptionsView.ShowIndicator = false;
            // 
            // GridColumn1
            // 
            GridColumn1.Caption = IDField;
            GridColumn1.FieldName = IDField;
            GridColumn1.Name = "GridColumn1";
            // 
            // colIsSelected
            // 
            colIsSelected.Caption = " ";
            colIsSelected.ColumnEdit = repoIsSelectedCE;
            colIsSelected.FieldName = "IsSelected";
            colIsSelected.Name = "colIsSelected";
            colIsSelected.Visible = true;
            colIsSelected.VisibleIndex = 0;
            colIsSelected.Width = 37;
            // 
            // repoIsSelectedCE
            // 
            repoIsSelectedCE.AutoHeight = false;
            repoIsSelectedCE.Caption = "Check";
            repoIsSelectedCE.Name = "repoIsSelectedCE";
            // 
            // colSegment
            // 
            colSegment.Caption = "Segment Name";
            colSegment.FieldName = "Segment!";
            colSegment.Name = "colSegment";
            colSegment.Visible = true;
            colSegment.VisibleIndex = 1;
            colSegment.Width = 138;
            // 
            // colClient
            // 
            colClient.Caption = "Client Name";
            colClient.FieldName = "Client!Key";
            colClient.Name = "colClient";
            colClient.Visible = true;
            colClient.VisibleIndex = 2;
            colClient.Width = 383;
            // 
            // repoSegmentLUE
            // 
            repoSegmentLUE.AutoHeight = false;
            repoSegmentLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            repoSegmentLUE.Name = "repoSegmentLUE";
            // 
            // repoSegmentClientLUE
            // 
            repoSegmentClientLUE.AutoHeight = false;
            repoSegmentClientLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            repoSegmentClientLUE.Name = "repoSegmentClientLUE";
            // 
            // ceIncludeClientsWithExistingSegments
            // 
            ceIncludeClientsWithExistingSegments.Location = new System.Drawing.Point(36, 78);
            ceIncludeClientsWithExistingSegments.Name = "ceIncludeClientsWithExistingSegments";
            ceIncludeClientsWithExistingSegments.Properties.Caption = "Include Clients with existing segments";
            ceIncludeClientsWithExistingSegments.Size = new System.Drawing.Size(205, 19);
            ceIncludeClientsWithExistingSegments.StyleController = LayoutControl1;
            ceIncludeClientsWithExistingSegments.TabIndex = 10;
            // 
            // sbSelectNone
            // 
            sbSelectNone.Image = My.Resources.Resources.Delete16;
            sbSelectNone.Location = new System.Drawing.Point(373, 24);
            sbSelectNone.Name = "sbSelectNone";
            sbSelectNone.Size = new System.Drawing.Size(104, 22);
            sbSelectNone.StyleController = LayoutControl1;
            sbSelectNone.TabIndex = 9;
            sbSelectNone.Text = "Clear Selection";
            sbSelectNone.Click += new EventHandler(sbSelectNone_Click);
            // 
            // sbSelectAll
            // 
            sbSelectAll.Image = (System.Drawing.Image)resources.GetObject("sbSelectAll.Image");
            sbSelectAll.Location = new System.Drawing.Point(262, 24);
            sbSelectAll.Name = "sbSelectAll";
            sbSelectAll.Size = new System.Drawing.Size(107, 22);
            sbSelectAll.StyleController = LayoutControl1;
            sbSelectAll.TabIndex = 8;
            sbSelectAll.Text = "Select All";
            sbSelectAll.Click += new EventHandler(sbSelectAll_Click);
            // 
            // sbPreviewResult
            // 
            sbPreviewResult.Location = new System.Drawing.Point(36, 232);
            sbPreviewResult.Name = "sbPreviewResult";
            sbPreviewResult.Size = new System.Drawing.Size(205, 22);
            sbPreviewResult.StyleController = LayoutControl1;
            sbPreviewResult.TabIndex = 6;
            sbPreviewResult.Text = "Preview Results";
            sbPreviewResult.Click += new EventHandler(sbPopulateList_Click);
            // 
            // ccbSegmentForUnlisted
            // 
            ccbSegmentForUnlisted.Location = new System.Drawing.Point(36, 54);
            ccbSegmentForUnlisted.Name = "ccbSegmentForUnlisted";
            ccbSegmentForUnlisted.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ccbSegmentForUnlisted.Size = new System.Drawing.Size(205, 20);
            ccbSegmentForUnlisted.StyleController = LayoutControl1;
            ccbSegmentForUnlisted.TabIndex = 4;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "Root";
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlGroup3 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "Root";
            LayoutControlGroup1.Size = new System.Drawing.Size(778, 549);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlGroup3
            // 
            LayoutControlGroup3.CustomizationFormText = "Segment Allocation";
            LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem9, LayoutControlItem10, LayoutControlItem4, LayoutControlGroup4, SplitterItem1, EmptySpaceItem2, LayoutControlItem6 });
            LayoutControlGroup3.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup3.Name = "LayoutControlGroup3";
            LayoutControlGroup3.Size = new System.Drawing.Size(758, 529);
            LayoutControlGroup3.Text = "Segment Allocation";
            LayoutControlGroup3.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            LayoutControlItem9.Control = sbSelectAll;
            LayoutControlItem9.CustomizationFormText = "LayoutControlItem9";
            LayoutControlItem9.Location = new System.Drawing.Point(238, 0);
            LayoutControlItem9.MinSize = new System.Drawing.Size(58, 26);
            LayoutControlItem9.Name = "LayoutControlItem9";
            LayoutControlItem9.Size = new System.Drawing.Size(111, 26);
            LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            LayoutControlItem10.Control = sbSelectNone;
            LayoutControlItem10.CustomizationFormText = "LayoutControlItem10";
            LayoutControlItem10.Location = new System.Drawing.Point(349, 0);
            LayoutControlItem10.MinSize = new System.Drawing.Size(86, 26);
            LayoutControlItem10.Name = "LayoutControlItem10";
            LayoutControlItem10.Size = new System.Drawing.Size(108, 26);
            LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem10.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = gcClientListAllocation;
            LayoutControlItem4.CustomizationFormText = "Allocation Clients";
            LayoutControlItem4.Location = new System.Drawing.Point(238, 26);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(496, 479);
            LayoutControlItem4.Text = "Allocation Clients";
            LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlGroup4
            // 
            LayoutControlGroup4.CustomizationFormText = "MailChimp Segment Allocation";
            LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem5, EmptySpaceItem3, LayoutControlItem7, EmptySpaceItem5, LayoutControlItem11 });
            LayoutControlGroup4.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup4.Name = "LayoutControlGroup4";
            LayoutControlGroup4.Size = new System.Drawing.Size(233, 505);
            LayoutControlGroup4.Text = "Segment Allocation";
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = ccbSegmentForUnlisted;
            LayoutControlItem5.CustomizationFormText = "Segment";
            LayoutControlItem5.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(209, 24);
            LayoutControlItem5.Text = "Segment";
            LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem5.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            EmptySpaceItem3.AllowHotTrack = false;
            EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            EmptySpaceItem3.Location = new System.Drawing.Point(0, 204);
            EmptySpaceItem3.MinSize = new System.Drawing.Size(104, 24);
            EmptySpaceItem3.Name = "EmptySpaceItem3";
            EmptySpaceItem3.Size = new System.Drawing.Size(209, 259);
            EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = sbPreviewResult;
            LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            LayoutControlItem7.Location = new System.Drawing.Point(0, 178);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new System.Drawing.Size(209, 26);
            LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem7.TextVisible = false;
            // 
            // EmptySpaceItem5
            // 
            EmptySpaceItem5.AllowHotTrack = false;
            EmptySpaceItem5.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
            EmptySpaceItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black;
            EmptySpaceItem5.AppearanceItemCaption.Options.UseBackColor = true;
            EmptySpaceItem5.AppearanceItemCaption.Options.UseForeColor = true;
            EmptySpaceItem5.AppearanceItemCaption.Options.UseTextOptions = true;
            EmptySpaceItem5.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            EmptySpaceItem5.CustomizationFormText = "By default, only Clients who do not have existing segments will be affected. If you want to include Clients with segments, please check [Include Clients with existing segments] option.";
            EmptySpaceItem5.Image = My.Resources.Resources.information;
            EmptySpaceItem5.Location = new System.Drawing.Point(0, 47);
            EmptySpaceItem5.MaxSize = new System.Drawing.Size(0, 131);
            EmptySpaceItem5.MinSize = new System.Drawing.Size(104, 131);
            EmptySpaceItem5.Name = "EmptySpaceItem5";
            EmptySpaceItem5.Size = new System.Drawing.Size(209, 131);
            EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem5.Text = "By default, only Clients who are not allocated to an existing segment will be shown. If you want to include Clients with segments, please check [Include Clients with existing segments] option.";
            EmptySpaceItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            EmptySpaceItem5.TextVisible = true;
            // 
            // LayoutControlItem11
            // 
            LayoutControlItem11.Control = ceIncludeClientsWithExistingSegments;
            LayoutControlItem11.CustomizationFormText = "LayoutControlItem11";
            LayoutControlItem11.Location = new System.Drawing.Point(0, 24);
            LayoutControlItem11.MaxSize = new System.Drawing.Size(209, 23);
            LayoutControlItem11.MinSize = new System.Drawing.Size(209, 23);
            LayoutControlItem11.Name = "LayoutControlItem11";
            LayoutControlItem11.Size = new System.Drawing.Size(209, 23);
            LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem11.TextVisible = false;
            // 
            // SplitterItem1
            // 
            SplitterItem1.AllowHotTrack = true;
            SplitterItem1.CustomizationFormText = "SplitterItem1";
            SplitterItem1.Location = new System.Drawing.Point(233, 0);
            SplitterItem1.Name = "SplitterItem1";
            SplitterItem1.Size = new System.Drawing.Size(5, 505);
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new System.Drawing.Point(576, 0);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new System.Drawing.Size(158, 26);
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = ceGroupAllocationList;
            LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            LayoutControlItem6.Location = new System.Drawing.Point(457, 0);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new System.Drawing.Size(119, 26);
            LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem6.TextVisible = false;
            // 
            // ClientSegmentView
            // 
            Controls.Add(LayoutControl1);
            Name = "ClientSegmentView";
            Size = new System.Drawing.Size(778, 549);
            ((System.ComponentModel.ISupportInitialize)(LayoutControl1)).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(ceGroupAllocationList.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(gcClientListAllocation)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(gvClientListAllocation)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(repoIsSelectedCE)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(repoSegmentLUE)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(repoSegmentClientLUE)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(ceIncludeClientsWithExistingSegments.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(ccbSegmentForUnlisted.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlGroup3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlGroup4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(EmptySpaceItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(EmptySpaceItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(SplitterItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(LayoutControlItem6)).EndInit();
            ResumeLayout(false);
        }

        #endregion

        /// <summary>
        /// Backing field for ClientSegmentList; it stays null until the first preview.
        /// </summary>
        XPCollection<ClientSegment> _clientsForAllocation;

        /// <summary>
        /// Host screen used to show the records that block a delete, or that relate to the focused
        /// row.
        /// </summary>
        IBaseMaintenance _baseMaintenance;

        ClientSegmentPresenter presenter;

        /// <summary>
        /// Grid field holding each row's key; it is both the hidden column's field name and its
        /// caption.
        /// </summary>
        const string IDField = "ClientSegmentGUID";
        const string FieldName = "Segment.Name";

        /// <summary>
        /// The wait dialog brackets the whole setup. InitializeComponent runs first, so the editors
        /// exist before the presenter, which is handed this view, can reach them through the
        /// setters.
        /// </summary>
        public ClientSegmentView(IBaseMaintenance BaseMaintenance)
        {
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading data...");
            InitializeComponent();

            vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid);

            presenter = new ClientSegmentPresenter(this);

            _baseMaintenance = BaseMaintenance;

            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        /// <summary>
        /// Sets the list of Clients.
        /// </summary>
        /// <param name="value">The list for setting.</param>
        public ICollection<UserVisibleClientList> ClientList
        {
            set
            {
                // The grid cell holds a ClientGUID, and the lookup translates it to
                // ClientFirstLastName for display.
                repoSegmentClientLUE.DataSource = value ;
                repoSegmentClientLUE.ValueMember = "ClientGUID";
                repoSegmentClientLUE.DisplayMember = "ClientFirstLastName";

                // Clearing first keeps repeated assignments from stacking duplicate popup columns;
                // the ID column is added but hidden.
                repoSegmentClientLUE.Columns.Clear();

                repoSegmentClientLUE.NullText = "(Select a Client)";
                
                var colRecId = new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Client ID")
                { Visible = false };
                var colRecName = new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client Name");
                repoSegmentClientLUE.Columns.Add(colRecId);
                repoSegmentClientLUE.Columns.Add(colRecName);
            }
        }


        /// <summary>
        /// Sets the segment list.
        /// </summary>
        /// <param name="value">The value.</param>
        public XPCollection<Segment> SegmentList
        {
            set
            {
                repoSegmentLUE.DataSource = value;
                // "This" makes the lookup value the Segment object itself, matching the grid's
                // "Segment!" binding.
                repoSegmentLUE.ValueMember = "This";
                repoSegmentLUE.DisplayMember = "SegmentName";

                repoSegmentLUE.Columns.Clear();

                repoSegmentLUE.NullText = "(Select a Segment)";

                var colRecId = new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SegmentGUID", "Segment ID")
                { Visible = false };
                var colRecName = new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SegmentName", "Client");
                repoSegmentLUE.Columns.Add(colRecId);
                repoSegmentLUE.Columns.Add(colRecName);


                // The checked combo shares the same collection and members. Its item descriptions
                // are later matched against SegmentName to find the chosen Segment objects.
                ccbSegmentForUnlisted.Properties.DataSource = value;
                ccbSegmentForUnlisted.Properties.DisplayMember = repoSegmentLUE.DisplayMember;
                ccbSegmentForUnlisted.Properties.ValueMember = repoSegmentLUE.ValueMember;

                // Clears any checks. The single-space text trims to empty, so preview is refused
                // until a segment is checked again.
                ccbSegmentForUnlisted.SetEditValue("");
                ccbSegmentForUnlisted.Text = " ";


            }
        }

        public void AddNew()
        {
        }

        /// <summary>
        /// Runs only after a Yes confirmation and IsValid. If nothing was previewed, no rows are
        /// removed, but presenter.Update is still called.
        /// </summary>
        public void ApplyChanges()
        {
            if (DevExpress.XtraEditors.XtraMessageBox.Show("Only selected items will be updated. Do you wish to continue?", "WARNING! Finalize Selection", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == System.Windows.Forms.DialogResult.Yes)
            {
                if (IsValid())
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Saving Segment allocation...");

                    #region Remove unselected lines from the list we'll commit to the database...
                    if (gcClientListAllocation.DataSource != null)
                    {
                        Stack<ClientSegment> _stCSegmnts = new Stack<ClientSegment>();
                        // Walks the bound rows and collects every unticked one, whether newly
                        // built or loaded as an existing allocation. They are then deleted in one
                        // Session.Delete call, so the collection is not modified while it is
                        // indexed. For example, with 5 rows and rows 1 and 3 unticked, two objects
                        // are deleted.
                        for (int i = ((XPCollection<ClientSegment>)gcClientListAllocation.DataSource).Count - 1; i >= 0; i--)
                        {
                            if (!((XPCollection<ClientSegment>)gcClientListAllocation.DataSource)[i].IsSelected)
                            {
                                _stCSegmnts.Push(((XPCollection<ClientSegment>)gcClientListAllocation.DataSource)[i]);
                            }
                        }

                        ((XPCollection<ClientSegment>)gcClientListAllocation.DataSource).Session.Delete(_stCSegmnts);
                    }
                    #endregion

                    presenter.Update();
                    // The grid stays read-only after committing until the next preview re-enables
                    // editing.
                    gvClientListAllocation.OptionsBehavior.Editable = false;
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }
        }

        public bool IsValid()
        {
            return true;
        }

        public void Cancel()
        {

        }

        /// <summary>
        /// Exports the Segments to excel.
        /// </summary>
        /// <param name="fileLocation">The file location.</param>
        public void ExcelExport(string fileLocation)
        {
            // The export title carries the current date formatted as yyyyMMdd.
            MainForm.ExportReportToExcel(
                gvClientListAllocation, 
                string.Format("Data Maintenance - Client Segment Export ({0})", Microsoft.VisualBasic.Strings.Format(DateTime.Now, "yyyyMMdd"))
                , null);
        }

        public void PrintGrid()
        {
            // Print preview opens only when printing is available; otherwise the user gets a
            // message.
            if (!gcClientListAllocation.IsPrintingAvailable)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            else if (gcClientListAllocation.IsPrintingAvailable)
            {
                gcClientListAllocation.ShowPrintPreview();
            }
        }

        /// <summary>
        /// Can you delete the record in this grid?
        /// </summary>
        /// <param name="RecordID">The Record ID to test if it can be deleted or not.</param>
        public bool CanDeleteRecord(Guid RecordID)
        {
            // Delegates the decision to the referential-integrity check for the ClientSegment
            // table.
            return new MaintenanceReferentialIntegrity().OKToDelete(
                ApplicationEnums.MaintenanceTables.ClientSegment,
                RecordID);
        }

        /// <summary>
        /// Deletes the selected record in this grid.
        /// </summary>
        public void DeleteRecord()
        {
            DialogResult _result = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete",
                MessageBoxButtons.OKCancel);

            if (_result == DialogResult.OK)
            {
                // An empty focused cell becomes Guid.Empty before the integrity check.
                Guid _recordID = (Guid?)gvClientListAllocation.GetFocusedRowCellValue(gvClientListAllocation.Columns[IDField]) ?? Guid.Empty;

                string RecordName = Conversions.ToString(gvClientListAllocation.GetFocusedRowCellValue(gvClientListAllocation.Columns[FieldName]));

                if (CanDeleteRecord(_recordID))
                {
                    DevExpress.XtraGrid.GridControl _gridControl = (DevExpress.XtraGrid.GridControl)gvClientListAllocation.GridControl;
                    // The object to delete is the current item of the focused view's data source,
                    // taken from the binding context. Nothing happens when there is no current
                    // item.
                    if (!Information.IsNothing((ClientSegment)_gridControl.BindingContext[RuntimeHelpers.GetObjectValue(_gridControl.FocusedView.DataSource)].Current))
                    {
                            presenter.Delete((ClientSegment)_gridControl.BindingContext[RuntimeHelpers.GetObjectValue(_gridControl.FocusedView.DataSource)].Current);
                    }
                }
                else
                {
                    // If deletion is refused, the host lists the records that reference this row.
                    _baseMaintenance.ShowDeletionRelatedRecords(
                        ApplicationEnums.MaintenanceTables.ClientSegment,
                        _recordID,
                        RecordName,
                        false);
                }
            }
        }

        private void MaintenanceGridControl_EmbeddedNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
        {
            // Intercepting the navigator's Remove and setting Handled routes every grid removal
            // through the confirmation and integrity check. Without Handled, the grid would also
            // remove the row itself.
            if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Remove)
            {
                this.DeleteRecord();
                e.Handled = true;
            }
        }

        public bool HasChanges()
        {
            return presenter.HasChanges();
        }

        public void ShowRelatedRecords()
        {
            Guid RecordID = Guid.Empty;
            string RecordName = string.Empty;
            // Starts from an empty GUID and name, which GetRecord fills from the focused row.
            GetRecord(ref RecordID, ref RecordName);

            _baseMaintenance.ShowRelatedRecords(
                ApplicationEnums.MaintenanceTables.ClientSegment,
                RecordID,
                RecordName,
                false);
        }

        /// <summary>
        /// Gets the clients currently selected in the grid.
        /// </summary>
        /// <param name="RecordID">ref The record GUID of the currently selected record in grid.</param>
        /// <param name="RecordName">ref The record name of the currently selected record in grid.</param>
        private void GetRecord(ref Guid RecordID, ref string RecordName)
        {
            RecordID = (Guid?)gvClientListAllocation.GetFocusedRowCellValue(gvClientListAllocation.Columns[IDField]) ?? Guid.Empty;

            // When no grid column has FieldName as its field name, this is skipped, and RecordName
            // keeps the value passed in.
            if (gvClientListAllocation.Columns[FieldName] != null)
            {
                RecordName = gvClientListAllocation.GetFocusedRowCellDisplayText(gvClientListAllocation.Columns[FieldName]);
            }
        }

        public DevExpress.XtraGrid.Views.Grid.GridView MaintenanceGrid
        {
            get
            {
                return gvClientListAllocation;
            }
        }

        public void SetAutoFilterRow(bool ShowAutoFilterRow)
        {
            // Whatever the flag, rows are painted powder blue and any active filter is cleared.
            gvClientListAllocation.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow;
            gvClientListAllocation.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue;
            gvClientListAllocation.Appearance.Row.Options.UseBackColor = true;

            //just reset the row backcolors
            gvClientListAllocation.OptionsView.EnableAppearanceEvenRow = true;
            gvClientListAllocation.OptionsView.EnableAppearanceOddRow = true;

            gvClientListAllocation.ActiveFilter.Clear();
        }

        private void sbPopulateList_Click(object sender, EventArgs e)
        {
            // A null EditValue or blank text, including the single space set by SegmentList, means
            // no segment is checked.
            if (ccbSegmentForUnlisted.EditValue == null || string.IsNullOrEmpty(ccbSegmentForUnlisted.Text.Trim()))
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Segment before proceeding.", "No Segment Selected", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            else
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Processing...");

                // The lookup editors are attached only now, so the Segment and Client columns
                // render through them once preview has run.
                colSegment.ColumnEdit = repoSegmentLUE;
                colClient.ColumnEdit = repoSegmentClientLUE;

                var _clis = presenter.GetUnallocatedClientList();

                // The checkbox decides which presenter list of existing allocations becomes the
                // starting collection; the new pairs below are appended to it.
                if (ceIncludeClientsWithExistingSegments.Checked)
                {
                    ClientSegmentList = presenter.GetSegmentClientList("All");
                }
                else
                {
                    ClientSegmentList = presenter.GetSegmentClientList("None");
                }

                XPCollection<Segment> source = ccbSegmentForUnlisted.Properties.DataSource as XPCollection<Segment>;

                //first figure out which segments were selected...
                foreach (DevExpress.XtraEditors.Controls.CheckedListBoxItem chkItem in ccbSegmentForUnlisted.Properties.Items)
                {
                    if (chkItem.CheckState == System.Windows.Forms.CheckState.Checked)
                    {
                        Segment _tempSeg = null;

                        // Finds the Segment whose trimmed name equals the checked item's
                        // description. If none matches, _tempSeg stays null.
                        foreach (var item in source)
                        {
                            if (item.SegmentName.Trim().Equals(chkItem.Description.Trim()))
                            {
                                _tempSeg = item;
                                break;
                            }
                        }

                        foreach (ViewRecord item in _clis)
                        {
                            // Each unallocated client is fetched by key in ClientSegmentList's
                            // session; a null ClientGUID becomes Guid.Empty.
                            Client _tmpCli = ClientSegmentList.Session.GetObjectByKey<Client>((Guid?)item["ClientGUID"] ?? Guid.Empty);

                            // Skips a client already paired with this segment in the collection.
                            // For example, with segments A and B checked, 3 unallocated clients
                            // and one existing pair for A, 5 new rows are created.
                            if (ClientSegmentList.Where(clientSegmnt => clientSegmnt.Client.ClientGUID == _tmpCli.ClientGUID && clientSegmnt.Segment.SegmentName.Equals( chkItem.Description)).Count() <= 0)
                            {
                                //Make sure the current Client is not already a part of the clientsegment. Mostly for use when we want to include WITH existing segments BUT do not want to duplicate...

                                ClientSegment _tmpCliSeg = new ClientSegment( presenter.SegmentList.Session)
                                {
                                    Client = _tmpCli,
                                    Segment = _tempSeg 
                                };
                                // New rows are saved as soon as the preview is built, before
                                // anything is ticked; ApplyChanges later deletes those left
                                // unticked.
                                _tmpCliSeg.Save();

                                ClientSegmentList.Add(_tmpCliSeg);
                            }
                        }
                    }
                }

                // The grid and ClientSegmentList now share one collection, which ApplyChanges and
                // the select buttons work on.
                gcClientListAllocation.DataSource = ClientSegmentList;
                gvClientListAllocation.OptionsBehavior.Editable = true;

                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }

        /// <summary>
        /// The client segments bound to the allocation grid.
        /// </summary>
        public XPCollection<ClientSegment> ClientSegmentList
        {
            get
            {
                return _clientsForAllocation;
            }
            set
            {
                _clientsForAllocation = value;
            }
        }

        /// <summary>
        /// Does nothing before a preview. BeginUpdate and EndUpdate wrap the loop so the grid
        /// redraws once rather than per row.
        /// </summary>
        private void SelectAllAllocatedItems(bool WillSelect)
        {
            //add a segment to every client in the list...
            if (gcClientListAllocation.DataSource != null)
            {
                gcClientListAllocation.BeginUpdate();
                foreach (var item in ((XPCollection <ClientSegment>)gcClientListAllocation.DataSource))
                {
                    item.IsSelected = WillSelect;
                }
                gcClientListAllocation.EndUpdate();
            }
        }

        private void sbSelectAll_Click(object sender, EventArgs e)
        {
            SelectAllAllocatedItems(true);
        }

        private void sbSelectNone_Click(object sender, EventArgs e)
        {
            SelectAllAllocatedItems(false);
        }

        /// <summary>
        /// Groups/ungroups the Segment column on the the grid provided.
        /// </summary>
        /// <param name="targetGrid">The grid view where we'll be grouping/ungrouping.</param>
        /// <param name="targetEditor">The check box value we'll be using to determine whether we group or we ungroup.</param>
        private void GroupBySegment(DevExpress.XtraGrid.Views.Grid.GridView targetGrid, DevExpress.XtraEditors.CheckEdit targetEditor)
        {
            if (targetEditor.Checked == true)
            {
                //Group By Clause
                targetGrid.ExpandAllGroups();
                // Groups on the "Segment!" column; expanding afterwards keeps every row visible
                // instead of collapsed under its group.
                targetGrid.Columns["Segment!"].Group();
                targetGrid.ExpandAllGroups();
            }
            else
            {
                //UnGroup By Clause
                targetGrid.Columns["Segment!"].UnGroup();
            }
        }

        private void ceGroupAllocationList_CheckedChanged(object sender, EventArgs e)
        {
            GroupBySegment(gvClientListAllocation, ceGroupAllocationList);
        }
    }

}
