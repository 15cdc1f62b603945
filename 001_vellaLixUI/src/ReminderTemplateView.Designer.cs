namespace vellaLix.UI
{
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using Microsoft.VisualBasic.CompilerServices;

    [DesignerGenerated()]
    public partial class ReminderTemplateView : global::DevExpress.XtraEditors.XtraUserControl, IReminderTemplate, IMaintenanceControlGrid
    {

        // UserControl overrides dispose to clean up the component list.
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

        private global::DevExpress.XtraGrid.GridControl _MaintenanceGridControl;
        private global::DevExpress.XtraGrid.Views.Grid.GridView _gvReminderTemplates;
        private global::System.Windows.Forms.BindingSource _ReminderTemplateBindingSource;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colTemplateID;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colTemplateName;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colMessageSubjectLine;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colTemplateText;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colContactTypeID;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _repoSubjectLine;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _repoTemplateName;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit _repoTemplateText;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colDefaultTemplate;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _repoDefaultTemplate;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit _repoContactType;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _repoMessageSubjectLineDisabled;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _repoContactTypeID;
        private global::DevExpress.XtraEditors.ListBoxControl _lstMergeFields;
        private global::DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit _repoTemplateText1;
        private global::DevExpress.XtraGrid.Columns.GridColumn _colCharacterCount;
        private global::DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        private global::DevExpress.XtraLayout.SplitterItem _SplitterItem1;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            global::DevExpress.XtraGrid.GridFormatRule GridFormatRule1 = new global::DevExpress.XtraGrid.GridFormatRule();
            global::DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue1 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            global::DevExpress.XtraGrid.GridFormatRule GridFormatRule2 = new global::DevExpress.XtraGrid.GridFormatRule();
            global::DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue2 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            global::DevExpress.XtraGrid.GridFormatRule GridFormatRule3 = new global::DevExpress.XtraGrid.GridFormatRule();
            global::DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue3 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            this.colContactTypeID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.repoContactTypeID = new global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.repoContactType = new global::DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit();
            this.MaintenanceGridControl = new global::DevExpress.XtraGrid.GridControl();
            this.ReminderTemplateBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.gvReminderTemplates = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            this.colTemplateID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.colTemplateName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.repoTemplateName = new global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.colMessageSubjectLine = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.repoSubjectLine = new global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.colTemplateText = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.repoTemplateText1 = new global::DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit();
            this.colDefaultTemplate = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.repoDefaultTemplate = new global::DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colCharacterCount = new global::DevExpress.XtraGrid.Columns.GridColumn();
            this.repoTemplateText = new global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit();
            this.repoMessageSubjectLineDisabled = new global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.lstMergeFields = new global::DevExpress.XtraEditors.ListBoxControl();
            this.LayoutControl1 = new global::DevExpress.XtraLayout.LayoutControl();
            this.LayoutControlGroup1 = new global::DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new global::DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup2 = new global::DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem2 = new global::DevExpress.XtraLayout.LayoutControlItem();
            this.SplitterItem1 = new global::DevExpress.XtraLayout.SplitterItem();
            ((System.ComponentModel.ISupportInitialize)this.repoContactTypeID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoContactType).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReminderTemplateBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvReminderTemplates).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoTemplateName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoSubjectLine).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoTemplateText1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoDefaultTemplate).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoTemplateText).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoMessageSubjectLineDisabled).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lstMergeFields).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).BeginInit();
            this.SuspendLayout();
            // 
            // colContactTypeID
            // 
            this.colContactTypeID.Caption = "Contact Type";
            this.colContactTypeID.ColumnEdit = this.repoContactTypeID;
            this.colContactTypeID.FieldName = "ContactTypeID";
            this.colContactTypeID.Name = "colContactTypeID";
            this.colContactTypeID.Visible = true;
            this.colContactTypeID.VisibleIndex = 0;
            this.colContactTypeID.Width = 79;
            // 
            // repoContactTypeID
            // 
            this.repoContactTypeID.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.repoContactTypeID.Columns.AddRange(new global::DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new global::DevExpress.XtraEditors.Controls.LookUpColumnInfo("ContactTypeID", "ContactTypeID", 20, global::DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new global::DevExpress.XtraEditors.Controls.LookUpColumnInfo("ContactType", "ContactType") });
            this.repoContactTypeID.Name = "repoContactTypeID";
            // 
            // repoContactType
            // 
            this.repoContactType.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.repoContactType.Items.AddRange(new global::DevExpress.XtraEditors.Controls.CheckedListBoxItem[] { new global::DevExpress.XtraEditors.Controls.CheckedListBoxItem(2, "Email Reminder"), new global::DevExpress.XtraEditors.Controls.CheckedListBoxItem(3, "SMS Reminder"), new global::DevExpress.XtraEditors.Controls.CheckedListBoxItem(4, "SMS Confirmation") });
            this.repoContactType.Name = "repoContactType";
            // 
            // MaintenanceGridControl
            // 
            this.MaintenanceGridControl.Anchor = (System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right));
            this.MaintenanceGridControl.DataSource = this.ReminderTemplateBindingSource;
            this.MaintenanceGridControl.Location = new System.Drawing.Point(12, 12);
            this.MaintenanceGridControl.MainView = this.gvReminderTemplates;
            this.MaintenanceGridControl.Name = "MaintenanceGridControl";
            this.MaintenanceGridControl.RepositoryItems.AddRange(new global::DevExpress.XtraEditors.Repository.RepositoryItem[] { this.repoSubjectLine, this.repoTemplateName, this.repoTemplateText, this.repoDefaultTemplate, this.repoContactType, this.repoMessageSubjectLineDisabled, this.repoContactTypeID, this.repoTemplateText1 });
            this.MaintenanceGridControl.Size = new System.Drawing.Size(599, 396);
            this.MaintenanceGridControl.TabIndex = 1;
            this.MaintenanceGridControl.UseEmbeddedNavigator = true;
            this.MaintenanceGridControl.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvReminderTemplates });
            // 
            // ReminderTemplateBindingSource
            // 
            this.ReminderTemplateBindingSource.DataMember = "Account";
            // 
            // gvReminderTemplates
            // 
            this.gvReminderTemplates.Appearance.HeaderPanel.Options.UseTextOptions = true;
            this.gvReminderTemplates.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.gvReminderTemplates.Appearance.SelectedRow.BackColor = global::System.Drawing.Color.Transparent;
            this.gvReminderTemplates.Appearance.SelectedRow.Options.UseBackColor = true;
            this.gvReminderTemplates.ColumnPanelRowHeight = 50;
            this.gvReminderTemplates.Columns.AddRange(new global::DevExpress.XtraGrid.Columns.GridColumn[] { this.colTemplateID, this.colTemplateName, this.colMessageSubjectLine, this.colContactTypeID, this.colTemplateText, this.colDefaultTemplate, this.colCharacterCount });
            GridFormatRule1.ApplyToRow = true;
            GridFormatRule1.Column = this.colContactTypeID;
            GridFormatRule1.Name = "Format0";
            FormatConditionRuleValue1.Condition = global::DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue1.PredefinedName = "Green Fill, Green Text";
            FormatConditionRuleValue1.Value1 = 2;
            GridFormatRule1.Rule = FormatConditionRuleValue1;
            GridFormatRule2.ApplyToRow = true;
            GridFormatRule2.Column = this.colContactTypeID;
            GridFormatRule2.Name = "Format1";
            FormatConditionRuleValue2.Condition = global::DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text";
            FormatConditionRuleValue2.Value1 = 3;
            GridFormatRule2.Rule = FormatConditionRuleValue2;
            GridFormatRule3.ApplyToRow = true;
            GridFormatRule3.Column = this.colContactTypeID;
            GridFormatRule3.Name = "Format2";
            FormatConditionRuleValue3.Condition = global::DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue3.PredefinedName = "Red Fill, Red Text";
            FormatConditionRuleValue3.Value1 = 6;
            GridFormatRule3.Rule = FormatConditionRuleValue3;
            this.gvReminderTemplates.FormatRules.Add(GridFormatRule1);
            this.gvReminderTemplates.FormatRules.Add(GridFormatRule2);
            this.gvReminderTemplates.FormatRules.Add(GridFormatRule3);
            this.gvReminderTemplates.GridControl = this.MaintenanceGridControl;
            this.gvReminderTemplates.Name = "gvReminderTemplates";
            this.gvReminderTemplates.OptionsCustomization.AllowRowSizing = true;
            this.gvReminderTemplates.OptionsView.EnableAppearanceEvenRow = true;
            this.gvReminderTemplates.OptionsView.EnableAppearanceOddRow = true;
            this.gvReminderTemplates.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top;
            this.gvReminderTemplates.OptionsView.RowAutoHeight = true;
            this.gvReminderTemplates.OptionsView.ShowGroupPanel = false;
            // 
            // colTemplateID
            // 
            this.colTemplateID.Caption = "TemplateID";
            this.colTemplateID.FieldName = "TemplateID";
            this.colTemplateID.Name = "colTemplateID";
            this.colTemplateID.OptionsColumn.AllowEdit = false;
            // 
            // colTemplateName
            // 
            this.colTemplateName.Caption = "Template Name";
            this.colTemplateName.ColumnEdit = this.repoTemplateName;
            this.colTemplateName.FieldName = "TemplateName";
            this.colTemplateName.Name = "colTemplateName";
            this.colTemplateName.Visible = true;
            this.colTemplateName.VisibleIndex = 1;
            this.colTemplateName.Width = 121;
            // 
            // repoTemplateName
            // 
            this.repoTemplateName.MaxLength = 100;
            this.repoTemplateName.Name = "repoTemplateName";
            // 
            // colMessageSubjectLine
            // 
            this.colMessageSubjectLine.Caption = "Message Subject Line";
            this.colMessageSubjectLine.ColumnEdit = this.repoSubjectLine;
            this.colMessageSubjectLine.FieldName = "MessageSubjectLine";
            this.colMessageSubjectLine.Name = "colMessageSubjectLine";
            this.colMessageSubjectLine.ToolTip = "Subject line for Emails - (not applicable for SMS)";
            this.colMessageSubjectLine.Visible = true;
            this.colMessageSubjectLine.VisibleIndex = 2;
            this.colMessageSubjectLine.Width = 121;
            // 
            // repoSubjectLine
            // 
            this.repoSubjectLine.MaxLength = 200;
            this.repoSubjectLine.Name = "repoSubjectLine";
            // 
            // colTemplateText
            // 
            this.colTemplateText.Caption = "Template Text";
            this.colTemplateText.ColumnEdit = this.repoTemplateText1;
            this.colTemplateText.FieldName = "TemplateText";
            this.colTemplateText.Name = "colTemplateText";
            this.colTemplateText.Visible = true;
            this.colTemplateText.VisibleIndex = 3;
            this.colTemplateText.Width = 121;
            // 
            // repoTemplateText1
            // 
            this.repoTemplateText1.Name = "repoTemplateText1";
            // 
            // colDefaultTemplate
            // 
            this.colDefaultTemplate.Caption = "Practice Default Template";
            this.colDefaultTemplate.ColumnEdit = this.repoDefaultTemplate;
            this.colDefaultTemplate.FieldName = "DefaultTemplate";
            this.colDefaultTemplate.Name = "colDefaultTemplate";
            this.colDefaultTemplate.Visible = true;
            this.colDefaultTemplate.VisibleIndex = 4;
            this.colDefaultTemplate.Width = 125;
            // 
            // repoDefaultTemplate
            // 
            this.repoDefaultTemplate.Name = "repoDefaultTemplate";
            // 
            // colCharacterCount
            // 
            this.colCharacterCount.Caption = "Character Count";
            this.colCharacterCount.FieldName = "CharacterCount";
            this.colCharacterCount.Name = "colCharacterCount";
            this.colCharacterCount.Visible = true;
            this.colCharacterCount.VisibleIndex = 5;
            // 
            // repoTemplateText
            // 
            this.repoTemplateText.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.repoTemplateText.Name = "repoTemplateText";
            // 
            // repoMessageSubjectLineDisabled
            // 
            this.repoMessageSubjectLineDisabled.Appearance.BackColor = global::System.Drawing.Color.Gray;
            this.repoMessageSubjectLineDisabled.Appearance.Options.UseBackColor = true;
            this.repoMessageSubjectLineDisabled.Name = "repoMessageSubjectLineDisabled";
            this.repoMessageSubjectLineDisabled.ReadOnly = true;
            // 
            // lstMergeFields
            // 
            this.lstMergeFields.Cursor = global::System.Windows.Forms.Cursors.Default;
            this.lstMergeFields.Items.AddRange(new object[] { "[ClientFullName]", "[Location]", "[DayOfWeek]", "[Date]", "[Time]", "[ClientFirstName]", "[UserFullName]", "[LocationAddress]", "[LocationSuburb]", "[LocationPhone]", "[PractitionerFullName]", "[LocationReturnEmail]" });
            this.lstMergeFields.Location = new System.Drawing.Point(632, 42);
            this.lstMergeFields.Name = "lstMergeFields";
            this.lstMergeFields.Size = new System.Drawing.Size(161, 383);
            this.lstMergeFields.StyleController = this.LayoutControl1;
            this.lstMergeFields.TabIndex = 2;
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.lstMergeFields);
            this.LayoutControl1.Controls.Add(this.MaintenanceGridControl);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(929, 203, 250, 350);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(817, 449);
            this.LayoutControl1.TabIndex = 20;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem1, this.LayoutControlGroup2, this.SplitterItem1 });
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(817, 449);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.MaintenanceGridControl;
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "MaintenanceGridControlitem";
            this.LayoutControlItem1.Size = new System.Drawing.Size(603, 429);
            this.LayoutControlItem1.Text = "Note that once information is merged into the template it could be longer than the number of characters shown.\r\n**SMS Messages over 160 characters are charged 2 credits.";
            this.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Bottom;
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(536, 26);
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem2 });
            this.LayoutControlGroup2.Location = new System.Drawing.Point(608, 0);
            this.LayoutControlGroup2.Name = "GroupControl1item";
            this.LayoutControlGroup2.Size = new System.Drawing.Size(189, 429);
            this.LayoutControlGroup2.Text = "Message Merge Fields";
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.lstMergeFields;
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.Name = "lstMergeFieldsitem";
            this.LayoutControlItem2.Size = new System.Drawing.Size(165, 387);
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            // SplitterItem1
            // 
            this.SplitterItem1.AllowHotTrack = true;
            this.SplitterItem1.Location = new System.Drawing.Point(603, 0);
            this.SplitterItem1.Name = "SplitterItem1";
            this.SplitterItem1.Size = new System.Drawing.Size(5, 429);
            // 
            // ReminderTemplateView
            // 
            this.AutoSize = true;
            this.Controls.Add(this.LayoutControl1);
            this.Name = "ReminderTemplateView";
            this.Size = new System.Drawing.Size(817, 449);
            ((System.ComponentModel.ISupportInitialize)this.repoContactTypeID).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoContactType).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReminderTemplateBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvReminderTemplates).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoTemplateName).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoSubjectLine).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoTemplateText1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoDefaultTemplate).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoTemplateText).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoMessageSubjectLineDisabled).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lstMergeFields).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).EndInit();
            this.ResumeLayout(false);
        }

        internal virtual global::DevExpress.XtraGrid.GridControl MaintenanceGridControl
        {
            get
            {
                return _MaintenanceGridControl;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                global::DevExpress.XtraEditors.NavigatorButtonClickEventHandler value_EmbeddedNavigator_ButtonClick = new global::DevExpress.XtraEditors.NavigatorButtonClickEventHandler(MaintenanceGridControl_EmbeddedNavigator_ButtonClick);
                if (_MaintenanceGridControl != null)
                {
                    _MaintenanceGridControl.EmbeddedNavigator.ButtonClick -= value_EmbeddedNavigator_ButtonClick;
                }

                _MaintenanceGridControl = value;
                if (_MaintenanceGridControl != null)
                {
                    _MaintenanceGridControl.EmbeddedNavigator.ButtonClick += value_EmbeddedNavigator_ButtonClick;
                }
            }
        }

        internal virtual global::DevExpress.XtraGrid.Views.Grid.GridView gvReminderTemplates
        {
            get
            {
                return _gvReminderTemplates;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.KeyEventHandler value_KeyDown = new global::System.Windows.Forms.KeyEventHandler(GridView1_KeyDown);
                global::DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventHandler value_CustomRowCellEdit = new global::DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventHandler(gvReminderTemplates_CustomRowCellEdit);
                global::DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler value_CellValueChanging = new global::DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler(gvReminderTemplates_CellValueChanging);
                global::DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventHandler value_CustomDrawCell = new global::DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventHandler(GridView1_CustomDrawCell);
                if (_gvReminderTemplates != null)
                {
                    _gvReminderTemplates.KeyDown -= value_KeyDown;
                    _gvReminderTemplates.CustomRowCellEdit -= value_CustomRowCellEdit;
                    _gvReminderTemplates.CellValueChanging -= value_CellValueChanging;
                    _gvReminderTemplates.CustomDrawCell -= value_CustomDrawCell;
                }

                _gvReminderTemplates = value;
                if (_gvReminderTemplates != null)
                {
                    _gvReminderTemplates.KeyDown += value_KeyDown;
                    _gvReminderTemplates.CustomRowCellEdit += value_CustomRowCellEdit;
                    _gvReminderTemplates.CellValueChanging += value_CellValueChanging;
                    _gvReminderTemplates.CustomDrawCell += value_CustomDrawCell;
                }
            }
        }

        internal virtual global::System.Windows.Forms.BindingSource ReminderTemplateBindingSource
        {
            get
            {
                return _ReminderTemplateBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ReminderTemplateBindingSource = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colTemplateID
        {
            get
            {
                return _colTemplateID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colTemplateID = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colTemplateName
        {
            get
            {
                return _colTemplateName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colTemplateName = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colMessageSubjectLine
        {
            get
            {
                return _colMessageSubjectLine;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colMessageSubjectLine = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colTemplateText
        {
            get
            {
                return _colTemplateText;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colTemplateText = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colContactTypeID
        {
            get
            {
                return _colContactTypeID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colContactTypeID = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit repoSubjectLine
        {
            get
            {
                return _repoSubjectLine;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoSubjectLine = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit repoTemplateName
        {
            get
            {
                return _repoTemplateName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoTemplateName = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit repoTemplateText
        {
            get
            {
                return _repoTemplateText;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoTemplateText = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colDefaultTemplate
        {
            get
            {
                return _colDefaultTemplate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colDefaultTemplate = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit repoDefaultTemplate
        {
            get
            {
                return _repoDefaultTemplate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoDefaultTemplate = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit repoContactType
        {
            get
            {
                return _repoContactType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoContactType = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit repoMessageSubjectLineDisabled
        {
            get
            {
                return _repoMessageSubjectLineDisabled;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoMessageSubjectLineDisabled = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoContactTypeID
        {
            get
            {
                return _repoContactTypeID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoContactTypeID = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.ListBoxControl lstMergeFields
        {
            get
            {
                return _lstMergeFields;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lstMergeFields = value;
            }
        }

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit repoTemplateText1
        {
            get
            {
                return _repoTemplateText1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoTemplateText1 = value;
            }
        }

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colCharacterCount
        {
            get
            {
                return _colCharacterCount;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colCharacterCount = value;
            }
        }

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

        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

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

        internal virtual global::DevExpress.XtraLayout.SplitterItem SplitterItem1
        {
            get
            {
                return _SplitterItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SplitterItem1 = value;
            }
        }
    }
}
