using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_Calendars : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IOptionsBase, vellaLix.MPPresenter.IOptions_Calendar
    {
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
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            var _SerializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.btnCalendarAdmin = new DevExpress.XtraEditors.SimpleButton();
            this.grpOtherCalendars = new DevExpress.XtraEditors.GroupControl();
            this.grdOtherCalendars = new DevExpress.XtraGrid.GridControl();
            this.gvOtherCalendars = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colUserCalendarViewID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colCalendarVisibilityPractitionerID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.cboUsers = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colCalendarVisibilityUserID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colCalendarReadOnly2 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkReadOnly = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colShowCalendar2 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkShowCalendar = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colCalendarBackColour = new DevExpress.XtraGrid.Columns.GridColumn();
            this.cboColor = new DevExpress.XtraEditors.Repository.RepositoryItemColorEdit();
            this.colCalendarOrder = new DevExpress.XtraGrid.Columns.GridColumn();
            this.CalendarOrderSpinEdit = new DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit();
            this.grpMyCalendar = new DevExpress.XtraEditors.GroupControl();
            this.grdMyCalendar = new DevExpress.XtraGrid.GridControl();
            this.gvMyCalendar = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colUserCalendarViewID_My = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colUserID_My = new DevExpress.XtraGrid.Columns.GridColumn();
            this.cboUsers_MyCalendar = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colCalendarVisibilityPractitionerID_My = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReadonly_My = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkReadOnly_MyCalendar = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colShowCalendar_My = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkShowCalendar_My = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colCalendarBackColour_My = new DevExpress.XtraGrid.Columns.GridColumn();
            this.cboCalendarBackColour_My = new DevExpress.XtraEditors.Repository.RepositoryItemColorEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.CalendarVisibilityBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.CalendarVisibilityBindingSource_My = new System.Windows.Forms.BindingSource(this.components);
            this.UsersBindingSource = new System.Windows.Forms.BindingSource(this.components);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.grpOtherCalendars).BeginInit();
            this.grpOtherCalendars.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.grdOtherCalendars).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvOtherCalendars).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.cboUsers).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkReadOnly).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkShowCalendar).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.cboColor).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.CalendarOrderSpinEdit).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.grpMyCalendar).BeginInit();
            this.grpMyCalendar.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.grdMyCalendar).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvMyCalendar).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.cboUsers_MyCalendar).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkReadOnly_MyCalendar).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkShowCalendar_My).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.cboCalendarBackColour_My).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.CalendarVisibilityBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.CalendarVisibilityBindingSource_My).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.UsersBindingSource).BeginInit();
            this.SuspendLayout();
            //
            //LayoutControl1
            //
            this.LayoutControl1.Controls.Add(this.btnCalendarAdmin);
            this.LayoutControl1.Controls.Add(this.grpOtherCalendars);
            this.LayoutControl1.Controls.Add(this.grpMyCalendar);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(660, 707);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            //
            //btnCalendarAdmin
            //
            this.btnCalendarAdmin.Anchor = (AnchorStyles)((int)AnchorStyles.Bottom | (int)AnchorStyles.Left | (int)AnchorStyles.Right);
            this.btnCalendarAdmin.Location = new System.Drawing.Point(12, 673);
            this.btnCalendarAdmin.Name = "btnCalendarAdmin";
            this.btnCalendarAdmin.Size = new System.Drawing.Size(636, 22);
            this.btnCalendarAdmin.StyleController = this.LayoutControl1;
            this.btnCalendarAdmin.TabIndex = 2;
            this.btnCalendarAdmin.Text = "Calendar Administration";
            //
            //grpOtherCalendars
            //
            this.grpOtherCalendars.Anchor = (AnchorStyles)((int)AnchorStyles.Bottom | (int)AnchorStyles.Left | (int)AnchorStyles.Right);
            this.grpOtherCalendars.Controls.Add(this.grdOtherCalendars);
            this.grpOtherCalendars.Location = new System.Drawing.Point(12, 373);
            this.grpOtherCalendars.Name = "grpOtherCalendars";
            this.grpOtherCalendars.Size = new System.Drawing.Size(636, 296);
            this.grpOtherCalendars.TabIndex = 1;
            this.grpOtherCalendars.Text = "Calendars I can see";
            //
            //grdOtherCalendars
            //
            this.grdOtherCalendars.Cursor = System.Windows.Forms.Cursors.Default;
            this.grdOtherCalendars.DataSource = this.CalendarVisibilityBindingSource;
            this.grdOtherCalendars.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdOtherCalendars.Location = new System.Drawing.Point(2, 21);
            this.grdOtherCalendars.MainView = this.gvOtherCalendars;
            this.grdOtherCalendars.Name = "grdOtherCalendars";
            this.grdOtherCalendars.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
			this.cboColor,
			this.cboUsers,
			this.chkShowCalendar,
			this.chkReadOnly,
			this.CalendarOrderSpinEdit
		});
            this.grdOtherCalendars.ShowOnlyPredefinedDetails = true;
            this.grdOtherCalendars.Size = new System.Drawing.Size(632, 273);
            this.grdOtherCalendars.TabIndex = 0;
            this.grdOtherCalendars.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvOtherCalendars });
            //
            //gvOtherCalendars
            //
            this.gvOtherCalendars.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
			this.colUserCalendarViewID,
			this.colCalendarVisibilityPractitionerID,
			this.colCalendarVisibilityUserID,
			this.colCalendarReadOnly2,
			this.colShowCalendar2,
			this.colCalendarBackColour,
			this.colCalendarOrder
		});
            this.gvOtherCalendars.GridControl = this.grdOtherCalendars;
            this.gvOtherCalendars.Name = "gvOtherCalendars";
            this.gvOtherCalendars.OptionsDetail.AllowZoomDetail = false;
            this.gvOtherCalendars.OptionsDetail.EnableMasterViewMode = false;
            this.gvOtherCalendars.OptionsDetail.ShowDetailTabs = false;
            this.gvOtherCalendars.OptionsView.EnableAppearanceEvenRow = true;
            this.gvOtherCalendars.OptionsView.EnableAppearanceOddRow = true;
            this.gvOtherCalendars.OptionsView.ShowDetailButtons = false;
            this.gvOtherCalendars.OptionsView.ShowGroupPanel = false;
            this.gvOtherCalendars.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            //
            //colUserCalendarViewID
            //
            this.colUserCalendarViewID.Caption = "UserCalendarViewGUID";
            this.colUserCalendarViewID.FieldName = "UserCalendarViewGUID";
            this.colUserCalendarViewID.Name = "colUserCalendarViewID";
            //
            //colCalendarVisibilityPractitionerID
            //
            this.colCalendarVisibilityPractitionerID.Caption = "User";
            this.colCalendarVisibilityPractitionerID.ColumnEdit = this.cboUsers;
            this.colCalendarVisibilityPractitionerID.FieldName = "Practitioner.UserID";
            this.colCalendarVisibilityPractitionerID.Name = "colCalendarVisibilityPractitionerID";
            this.colCalendarVisibilityPractitionerID.OptionsColumn.AllowEdit = false;
            this.colCalendarVisibilityPractitionerID.Visible = true;
            this.colCalendarVisibilityPractitionerID.VisibleIndex = 0;
            //
            //cboUsers
            //
            this.cboUsers.AutoHeight = false;
            this.cboUsers.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
			new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, true, false, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), _SerializableAppearanceObject1, "", null, null, false)
		});
            this.cboUsers.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
			new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
			new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "UserFullName")
		});
            this.cboUsers.DataSource = this.UsersBindingSource;
            this.cboUsers.DisplayMember = "UserFullName";
            this.cboUsers.Name = "cboUsers";
            this.cboUsers.NullText = "";
            this.cboUsers.ValueMember = "UserID";
            //
            //colCalendarVisibilityUserID
            //
            this.colCalendarVisibilityUserID.Caption = "CalendarVisibilityUserID";
            this.colCalendarVisibilityUserID.FieldName = "CalendarVisibilityUserID";
            this.colCalendarVisibilityUserID.Name = "colCalendarVisibilityUserID";
            //
            //colCalendarReadOnly2
            //
            this.colCalendarReadOnly2.AppearanceHeader.Options.UseTextOptions = true;
            this.colCalendarReadOnly2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colCalendarReadOnly2.Caption = "Read Only";
            this.colCalendarReadOnly2.ColumnEdit = this.chkReadOnly;
            this.colCalendarReadOnly2.FieldName = "CalendarReadOnly";
            this.colCalendarReadOnly2.Name = "colCalendarReadOnly2";
            this.colCalendarReadOnly2.OptionsColumn.ReadOnly = true;
            this.colCalendarReadOnly2.Visible = true;
            this.colCalendarReadOnly2.VisibleIndex = 2;
            //
            //chkReadOnly
            //
            this.chkReadOnly.AutoHeight = false;
            this.chkReadOnly.Caption = "Check";
            this.chkReadOnly.Name = "chkReadOnly";
            //
            //colShowCalendar2
            //
            this.colShowCalendar2.AppearanceHeader.Options.UseTextOptions = true;
            this.colShowCalendar2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colShowCalendar2.Caption = "Show";
            this.colShowCalendar2.ColumnEdit = this.chkShowCalendar;
            this.colShowCalendar2.FieldName = "ShowCalendar";
            this.colShowCalendar2.Name = "colShowCalendar2";
            this.colShowCalendar2.Visible = true;
            this.colShowCalendar2.VisibleIndex = 1;
            //
            //chkShowCalendar
            //
            this.chkShowCalendar.AutoHeight = false;
            this.chkShowCalendar.Caption = "Check";
            this.chkShowCalendar.Name = "chkShowCalendar";
            //
            //colCalendarBackColour
            //
            this.colCalendarBackColour.AppearanceHeader.Options.UseTextOptions = true;
            this.colCalendarBackColour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colCalendarBackColour.Caption = "Calendar Colour";
            this.colCalendarBackColour.ColumnEdit = this.cboColor;
            this.colCalendarBackColour.FieldName = "CalendarBackColour";
            this.colCalendarBackColour.Name = "colCalendarBackColour";
            this.colCalendarBackColour.Visible = true;
            this.colCalendarBackColour.VisibleIndex = 3;
            //
            //cboColor
            //
            this.cboColor.AutoHeight = false;
            this.cboColor.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
			new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
		});
            this.cboColor.ColorAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.cboColor.Name = "cboColor";
            this.cboColor.StoreColorAsInteger = true;
            //
            //colCalendarOrder
            //
            this.colCalendarOrder.Caption = "Display Order";
            this.colCalendarOrder.ColumnEdit = this.CalendarOrderSpinEdit;
            this.colCalendarOrder.FieldName = "CalendarOrder";
            this.colCalendarOrder.Name = "colCalendarOrder";
            this.colCalendarOrder.Visible = true;
            this.colCalendarOrder.VisibleIndex = 4;
            //
            //CalendarOrderSpinEdit
            //
            this.CalendarOrderSpinEdit.AutoHeight = false;
            this.CalendarOrderSpinEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
			new DevExpress.XtraEditors.Controls.EditorButton()
		});
            this.CalendarOrderSpinEdit.IsFloatValue = false;
            this.CalendarOrderSpinEdit.Mask.EditMask = "N00";
            this.CalendarOrderSpinEdit.MaxValue = new decimal(new int[] {
			100,
			0,
			0,
			0
		});
            this.CalendarOrderSpinEdit.Name = "CalendarOrderSpinEdit";
            //
            //grpMyCalendar
            //
            this.grpMyCalendar.Anchor = (AnchorStyles)((int)AnchorStyles.Right | (int)AnchorStyles.Top | (int)AnchorStyles.Bottom | (int)AnchorStyles.Left);
            this.grpMyCalendar.Controls.Add(this.grdMyCalendar);
            this.grpMyCalendar.Location = new System.Drawing.Point(12, 12);
            this.grpMyCalendar.Name = "grpMyCalendar";
            this.grpMyCalendar.Size = new System.Drawing.Size(636, 357);
            this.grpMyCalendar.TabIndex = 4;
            this.grpMyCalendar.Text = "These people can see my Calendar";
            //
            //grdMyCalendar
            //
            this.grdMyCalendar.Cursor = System.Windows.Forms.Cursors.Default;
            this.grdMyCalendar.DataSource = this.CalendarVisibilityBindingSource_My;
            this.grdMyCalendar.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdMyCalendar.Location = new System.Drawing.Point(2, 21);
            this.grdMyCalendar.MainView = this.gvMyCalendar;
            this.grdMyCalendar.Name = "grdMyCalendar";
            this.grdMyCalendar.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
			this.cboCalendarBackColour_My,
			this.cboUsers_MyCalendar,
			this.chkShowCalendar_My,
			this.chkReadOnly_MyCalendar
		});
            this.grdMyCalendar.ShowOnlyPredefinedDetails = true;
            this.grdMyCalendar.Size = new System.Drawing.Size(632, 334);
            this.grdMyCalendar.TabIndex = 0;
            this.grdMyCalendar.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvMyCalendar });
            //
            //gvMyCalendar
            //
            this.gvMyCalendar.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
			this.colUserCalendarViewID_My,
			this.colUserID_My,
			this.colCalendarVisibilityPractitionerID_My,
			this.colReadonly_My,
			this.colShowCalendar_My,
			this.colCalendarBackColour_My
		});
            this.gvMyCalendar.GridControl = this.grdMyCalendar;
            this.gvMyCalendar.Name = "gvMyCalendar";
            this.gvMyCalendar.OptionsDetail.AllowZoomDetail = false;
            this.gvMyCalendar.OptionsDetail.EnableMasterViewMode = false;
            this.gvMyCalendar.OptionsDetail.ShowDetailTabs = false;
            this.gvMyCalendar.OptionsView.EnableAppearanceEvenRow = true;
            this.gvMyCalendar.OptionsView.EnableAppearanceOddRow = true;
            this.gvMyCalendar.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top;
            this.gvMyCalendar.OptionsView.ShowDetailButtons = false;
            this.gvMyCalendar.OptionsView.ShowGroupPanel = false;
            this.gvMyCalendar.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            //
            //colUserCalendarViewID_My
            //
            this.colUserCalendarViewID_My.Caption = "UserCalendarViewGUID";
            this.colUserCalendarViewID_My.FieldName = "UserCalendarViewGUID";
            this.colUserCalendarViewID_My.Name = "colUserCalendarViewID_My";
            //
            //colUserID_My
            //
            this.colUserID_My.Caption = "User";
            this.colUserID_My.ColumnEdit = this.cboUsers_MyCalendar;
            this.colUserID_My.FieldName = "User.UserID";
            this.colUserID_My.Name = "colUserID_My";
            this.colUserID_My.Visible = true;
            this.colUserID_My.VisibleIndex = 0;
            //
            //cboUsers_MyCalendar
            //
            this.cboUsers_MyCalendar.AutoHeight = false;
            this.cboUsers_MyCalendar.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
			new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
		});
            this.cboUsers_MyCalendar.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
			new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Default),
			new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)
		});
            this.cboUsers_MyCalendar.DataSource = this.UsersBindingSource;
            this.cboUsers_MyCalendar.DisplayMember = "UserFirstLastName";
            this.cboUsers_MyCalendar.Name = "cboUsers_MyCalendar";
            this.cboUsers_MyCalendar.NullText = "";
            this.cboUsers_MyCalendar.ValueMember = "UserID";
            //
            //colCalendarVisibilityPractitionerID_My
            //
            this.colCalendarVisibilityPractitionerID_My.Caption = "CalendarVisibilityPractitionerID";
            this.colCalendarVisibilityPractitionerID_My.FieldName = "Practitioner";
            this.colCalendarVisibilityPractitionerID_My.Name = "colCalendarVisibilityPractitionerID_My";
            //
            //colReadonly_My
            //
            this.colReadonly_My.Caption = "Read Only";
            this.colReadonly_My.ColumnEdit = this.chkReadOnly_MyCalendar;
            this.colReadonly_My.FieldName = "CalendarReadOnly";
            this.colReadonly_My.Name = "colReadonly_My";
            this.colReadonly_My.Visible = true;
            this.colReadonly_My.VisibleIndex = 1;
            //
            //chkReadOnly_MyCalendar
            //
            this.chkReadOnly_MyCalendar.AutoHeight = false;
            this.chkReadOnly_MyCalendar.Caption = "Check";
            this.chkReadOnly_MyCalendar.Name = "chkReadOnly_MyCalendar";
            //
            //colShowCalendar_My
            //
            this.colShowCalendar_My.Caption = "Show";
            this.colShowCalendar_My.ColumnEdit = this.chkShowCalendar_My;
            this.colShowCalendar_My.FieldName = "ShowCalendar2";
            this.colShowCalendar_My.Name = "colShowCalendar_My";
            //
            //chkShowCalendar_My
            //
            this.chkShowCalendar_My.AutoHeight = false;
            this.chkShowCalendar_My.Caption = "Check";
            this.chkShowCalendar_My.Name = "chkShowCalendar_My";
            //
            //colCalendarBackColour_My
            //
            this.colCalendarBackColour_My.Caption = "Calendar Colour";
            this.colCalendarBackColour_My.ColumnEdit = this.cboCalendarBackColour_My;
            this.colCalendarBackColour_My.FieldName = "CalendarBackColour";
            this.colCalendarBackColour_My.Name = "colCalendarBackColour_My";
            //
            //cboCalendarBackColour_My
            //
            this.cboCalendarBackColour_My.AutoHeight = false;
            this.cboCalendarBackColour_My.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
			new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
		});
            this.cboCalendarBackColour_My.Name = "cboCalendarBackColour_My";
            this.cboCalendarBackColour_My.ShowSystemColors = false;
            this.cboCalendarBackColour_My.ShowWebColors = false;
            this.cboCalendarBackColour_My.StoreColorAsInteger = true;
            //
            //LayoutControlGroup1
            //
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
			this.LayoutControlItem1,
			this.LayoutControlItem2,
			this.LayoutControlItem3
		});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(660, 707);
            this.LayoutControlGroup1.TextVisible = false;
            //
            //LayoutControlItem1
            //
            this.LayoutControlItem1.Control = this.grpMyCalendar;
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(640, 361);
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            //
            //LayoutControlItem2
            //
            this.LayoutControlItem2.Control = this.grpOtherCalendars;
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 361);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(640, 300);
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            //
            //LayoutControlItem3
            //
            this.LayoutControlItem3.Control = this.btnCalendarAdmin;
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 661);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(640, 26);
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            //
            //Options_Calendars
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.LayoutControl1);
            this.Name = "Options_Calendars";
            this.Size = new System.Drawing.Size(660, 707);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.grpOtherCalendars).EndInit();
            this.grpOtherCalendars.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.grdOtherCalendars).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvOtherCalendars).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.cboUsers).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkReadOnly).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkShowCalendar).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.cboColor).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.CalendarOrderSpinEdit).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.grpMyCalendar).EndInit();
            this.grpMyCalendar.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.grdMyCalendar).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvMyCalendar).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.cboUsers_MyCalendar).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkReadOnly_MyCalendar).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkShowCalendar_My).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.cboCalendarBackColour_My).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.CalendarVisibilityBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.CalendarVisibilityBindingSource_My).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.UsersBindingSource).EndInit();
            this.ResumeLayout(false);
        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 {
            get { return _LayoutControl1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControl1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 {
            get { return _LayoutControlGroup1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlGroup1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual DevExpress.XtraEditors.GroupControl grpMyCalendar {
            get { return _grpMyCalendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _grpMyCalendar = value; }
        }
        private DevExpress.XtraEditors.GroupControl _grpMyCalendar;

        internal virtual DevExpress.XtraGrid.GridControl grdMyCalendar {
            get { return _grdMyCalendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _grdMyCalendar = value; }
        }
        private DevExpress.XtraGrid.GridControl _grdMyCalendar;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvMyCalendar {
            get { return _gvMyCalendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                KeyEventHandler value_gvMyCalendar_KeyDown = new KeyEventHandler(gvMyCalendar_KeyDown);
                DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler value_gvMyCalendar_InitNewRow = new DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler(gvMyCalendar_InitNewRow);
                if (_gvMyCalendar != null)
                {
                    _gvMyCalendar.KeyDown -= value_gvMyCalendar_KeyDown;
                    _gvMyCalendar.InitNewRow -= value_gvMyCalendar_InitNewRow;
                }
                _gvMyCalendar = value;
                if (_gvMyCalendar != null)
                {
                    _gvMyCalendar.KeyDown += value_gvMyCalendar_KeyDown;
                    _gvMyCalendar.InitNewRow += value_gvMyCalendar_InitNewRow;
                }
            }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _gvMyCalendar;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserCalendarViewID_My {
            get { return _colUserCalendarViewID_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colUserCalendarViewID_My = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colUserCalendarViewID_My;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserID_My {
            get { return _colUserID_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colUserID_My = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colUserID_My;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit cboUsers_MyCalendar {
            get { return _cboUsers_MyCalendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value_cboUsers_MyCalendar_Enter = new EventHandler(cboUsers_MyCalendar_Enter);
                if (_cboUsers_MyCalendar != null)
                {
                    _cboUsers_MyCalendar.Enter -= value_cboUsers_MyCalendar_Enter;
                }
                _cboUsers_MyCalendar = value;
                if (_cboUsers_MyCalendar != null)
                {
                    _cboUsers_MyCalendar.Enter += value_cboUsers_MyCalendar_Enter;
                }
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _cboUsers_MyCalendar;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarVisibilityPractitionerID_My {
            get { return _colCalendarVisibilityPractitionerID_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarVisibilityPractitionerID_My = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarVisibilityPractitionerID_My;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReadonly_My {
            get { return _colReadonly_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colReadonly_My = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colReadonly_My;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkReadOnly_MyCalendar {
            get { return _chkReadOnly_MyCalendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _chkReadOnly_MyCalendar = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkReadOnly_MyCalendar;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colShowCalendar_My {
            get { return _colShowCalendar_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colShowCalendar_My = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colShowCalendar_My;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkShowCalendar_My {
            get { return _chkShowCalendar_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _chkShowCalendar_My = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkShowCalendar_My;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarBackColour_My {
            get { return _colCalendarBackColour_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarBackColour_My = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarBackColour_My;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemColorEdit cboCalendarBackColour_My {
            get { return _cboCalendarBackColour_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _cboCalendarBackColour_My = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemColorEdit _cboCalendarBackColour_My;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 {
            get { return _LayoutControlItem1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual DevExpress.XtraEditors.GroupControl grpOtherCalendars {
            get { return _grpOtherCalendars; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _grpOtherCalendars = value; }
        }
        private DevExpress.XtraEditors.GroupControl _grpOtherCalendars;

        internal virtual DevExpress.XtraGrid.GridControl grdOtherCalendars {
            get { return _grdOtherCalendars; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _grdOtherCalendars = value; }
        }
        private DevExpress.XtraGrid.GridControl _grdOtherCalendars;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvOtherCalendars {
            get { return _gvOtherCalendars; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _gvOtherCalendars = value; }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _gvOtherCalendars;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserCalendarViewID {
            get { return _colUserCalendarViewID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colUserCalendarViewID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colUserCalendarViewID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarVisibilityPractitionerID {
            get { return _colCalendarVisibilityPractitionerID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarVisibilityPractitionerID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarVisibilityPractitionerID;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit cboUsers {
            get { return _cboUsers; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _cboUsers = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _cboUsers;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarVisibilityUserID {
            get { return _colCalendarVisibilityUserID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarVisibilityUserID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarVisibilityUserID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarReadOnly2 {
            get { return _colCalendarReadOnly2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarReadOnly2 = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarReadOnly2;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkReadOnly {
            get { return _chkReadOnly; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _chkReadOnly = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkReadOnly;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colShowCalendar2 {
            get { return _colShowCalendar2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colShowCalendar2 = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colShowCalendar2;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkShowCalendar {
            get { return _chkShowCalendar; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _chkShowCalendar = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkShowCalendar;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarBackColour {
            get { return _colCalendarBackColour; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarBackColour = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarBackColour;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemColorEdit cboColor {
            get { return _cboColor; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _cboColor = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemColorEdit _cboColor;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCalendarOrder {
            get { return _colCalendarOrder; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colCalendarOrder = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCalendarOrder;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit CalendarOrderSpinEdit {
            get { return _CalendarOrderSpinEdit; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _CalendarOrderSpinEdit = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit _CalendarOrderSpinEdit;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 {
            get { return _LayoutControlItem2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem2 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

        internal virtual DevExpress.XtraEditors.SimpleButton btnCalendarAdmin {
            get { return _btnCalendarAdmin; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value_btnCalendarAdmin_Click = new EventHandler(btnCalendarAdmin_Click);
                if (_btnCalendarAdmin != null)
                {
                    _btnCalendarAdmin.Click -= value_btnCalendarAdmin_Click;
                }
                _btnCalendarAdmin = value;
                if (_btnCalendarAdmin != null)
                {
                    _btnCalendarAdmin.Click += value_btnCalendarAdmin_Click;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnCalendarAdmin;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 {
            get { return _LayoutControlItem3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem3 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;

        internal virtual BindingSource CalendarVisibilityBindingSource {
            get { return _CalendarVisibilityBindingSource; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _CalendarVisibilityBindingSource = value; }
        }
        private BindingSource _CalendarVisibilityBindingSource;

        internal virtual BindingSource CalendarVisibilityBindingSource_My {
            get { return _CalendarVisibilityBindingSource_My; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _CalendarVisibilityBindingSource_My = value; }
        }
        private BindingSource _CalendarVisibilityBindingSource_My;

        internal virtual BindingSource UsersBindingSource {
            get { return _UsersBindingSource; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _UsersBindingSource = value; }
        }
        private BindingSource _UsersBindingSource;
    }
}
