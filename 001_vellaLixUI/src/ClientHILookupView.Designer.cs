namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientHILookupView : global::vellaLix.UI.ClientBulkEditView
    {
        private global::System.ComponentModel.IContainer components;

        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new global::System.ComponentModel.ComponentResourceManager(typeof(global::vellaLix.UI.ClientHILookupView));
            var DateEdit1_Button1_SerializableAppearanceObject2 = new global::DevExpress.Utils.SerializableAppearanceObject();
            var DateEdit2_Button1_SerializableAppearanceObject4 = new global::DevExpress.Utils.SerializableAppearanceObject();
            chkFilter = new global::DevExpress.XtraEditors.CheckEdit();
            LayoutControl1 = new global::DevExpress.XtraLayout.LayoutControl();
            LayoutControlGroup1 = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem5 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new global::DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new global::DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem6 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlCustomFilters = new global::DevExpress.XtraLayout.LayoutControl();
            Root = new global::DevExpress.XtraLayout.LayoutControlGroup();
            dteTo = new global::DevExpress.XtraEditors.DateEdit();
            btnGetData = new global::DevExpress.XtraEditors.SimpleButton();
            dteFrom = new global::DevExpress.XtraEditors.DateEdit();
            RadioGroup1 = new global::DevExpress.XtraEditors.RadioGroup();
            MaintenanceGridControl = new global::DevExpress.XtraGrid.GridControl();
            GridView1 = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            colClientGUID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colFirstName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colLastName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPreferredName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colFriendlyClientID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colDOB = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colSMSReminder = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colEmailReminder = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPhoneReminder = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colInactive = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPrivacyFormSigned = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPractitioner = new global::DevExpress.XtraGrid.Columns.GridColumn();
            repoPractitionerLUE = new global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            colGender = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colMailingList = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colNotes = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colRedFlag = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colRedFlagNote = new global::DevExpress.XtraGrid.Columns.GridColumn();
            RepositoryItemMemoExEdit1 = new global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit();
            colClientFirstLastName = new global::DevExpress.XtraGrid.Columns.GridColumn();
            ((global::System.ComponentModel.ISupportInitialize)chkFilter.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            ((global::System.Windows.Forms.Control)LayoutControl1).SuspendLayout();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlCustomFilters).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)Root).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties.VistaTimeProperties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties.VistaTimeProperties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)RadioGroup1.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)MaintenanceGridControl).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)GridView1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)repoPractitionerLUE).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)RepositoryItemMemoExEdit1).BeginInit();
            SuspendLayout();
            // 
            // chkFilter
            // 
            ((global::System.Windows.Forms.Control)chkFilter).Location = new global::System.Drawing.Point(913, 38);
            ((global::System.Windows.Forms.Control)chkFilter).Name = "chkFilter";
            chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
            ((global::System.Windows.Forms.Control)chkFilter).Size = new global::System.Drawing.Size(147, 19);
            ((global::DevExpress.XtraEditors.BaseControl)chkFilter).StyleController = (global::DevExpress.XtraEditors.IStyleController)LayoutControl1;
            ((global::System.Windows.Forms.Control)chkFilter).TabIndex = 4;
            // 
            // LayoutControl1
            // 
            ((global::System.Windows.Forms.Control)LayoutControl1).Controls.Add((global::System.Windows.Forms.Control)chkFilter);
            ((global::System.Windows.Forms.Control)LayoutControl1).Controls.Add((global::System.Windows.Forms.Control)LayoutControlCustomFilters);
            ((global::System.Windows.Forms.Control)LayoutControl1).Dock = global::System.Windows.Forms.DockStyle.Top;
            ((global::System.Windows.Forms.Control)LayoutControl1).Location = new global::System.Drawing.Point(0, 72);
            ((global::System.Windows.Forms.Control)LayoutControl1).Name = "LayoutControl1";
            LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new global::System.Drawing.Rectangle(46, 191, 250, 350);
            LayoutControl1.Root = LayoutControlGroup1;
            ((global::System.Windows.Forms.Control)LayoutControl1).Size = new global::System.Drawing.Size(1089, 72);
            ((global::System.Windows.Forms.Control)LayoutControl1).TabIndex = 19;
            ((global::System.Windows.Forms.Control)LayoutControl1).Text = "LayoutControl1";
            ((global::System.Windows.Forms.Control)LayoutControl1).Controls.SetChildIndex((global::System.Windows.Forms.Control)LayoutControlCustomFilters, 0);
            ((global::System.Windows.Forms.Control)LayoutControl1).Controls.SetChildIndex((global::System.Windows.Forms.Control)chkFilter, 0);
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.EnableIndentsWithoutBorders = global::DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem2, LayoutControlItem4, LayoutControlItem5, LayoutControlItem3, EmptySpaceItem1, LayoutControlItem6 });
            LayoutControlGroup1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new global::System.Drawing.Size(1072, 96);
            LayoutControlGroup1.Text = "LayoutControlGroup1";
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = RadioGroup1;
            LayoutControlItem1.CustomizationFormText = "Show Clients with Appts in the last...";
            LayoutControlItem1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new global::System.Drawing.Size(678, 52);
            LayoutControlItem1.Text = "Show Clients with Appts in the last...";
            LayoutControlItem1.TextSize = new global::System.Drawing.Size(177, 13);
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = dteFrom;
            LayoutControlItem2.CustomizationFormText = "From";
            LayoutControlItem2.Location = new global::System.Drawing.Point(690, 0);
            LayoutControlItem2.MaxSize = new global::System.Drawing.Size(211, 26);
            LayoutControlItem2.MinSize = new global::System.Drawing.Size(211, 26);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new global::System.Drawing.Size(211, 26);
            LayoutControlItem2.SizeConstraintsType = global::DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem2.Text = "From";
            LayoutControlItem2.TextAlignMode = global::DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem2.TextSize = new global::System.Drawing.Size(80, 13);
            LayoutControlItem2.TextToControlDistance = 5;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = btnGetData;
            LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            LayoutControlItem4.Location = new global::System.Drawing.Point(901, 0);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new global::System.Drawing.Size(151, 26);
            LayoutControlItem4.Text = "LayoutControlItem4";
            LayoutControlItem4.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem4.TextToControlDistance = 0;
            LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = chkFilter;
            LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            LayoutControlItem5.Location = new global::System.Drawing.Point(901, 26);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new global::System.Drawing.Size(151, 26);
            LayoutControlItem5.Text = "LayoutControlItem5";
            LayoutControlItem5.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem5.TextToControlDistance = 0;
            LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = dteTo;
            LayoutControlItem3.CustomizationFormText = "To";
            LayoutControlItem3.Location = new global::System.Drawing.Point(690, 26);
            LayoutControlItem3.MaxSize = new global::System.Drawing.Size(211, 26);
            LayoutControlItem3.MinSize = new global::System.Drawing.Size(211, 26);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new global::System.Drawing.Size(211, 26);
            LayoutControlItem3.SizeConstraintsType = global::DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem3.Text = "To";
            LayoutControlItem3.TextAlignMode = global::DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem3.TextSize = new global::System.Drawing.Size(80, 13);
            LayoutControlItem3.TextToControlDistance = 5;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new global::System.Drawing.Point(678, 0);
            EmptySpaceItem1.MaxSize = new global::System.Drawing.Size(12, 0);
            EmptySpaceItem1.MinSize = new global::System.Drawing.Size(12, 10);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new global::System.Drawing.Size(12, 52);
            EmptySpaceItem1.SizeConstraintsType = global::DevExpress.XtraLayout.SizeConstraintsType.Custom;
            EmptySpaceItem1.Text = "EmptySpaceItem1";
            EmptySpaceItem1.TextSize = new global::System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = LayoutControlCustomFilters;
            LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            LayoutControlItem6.Location = new global::System.Drawing.Point(0, 52);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new global::System.Drawing.Size(1052, 24);
            LayoutControlItem6.Text = "LayoutControlItem6";
            LayoutControlItem6.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem6.TextToControlDistance = 0;
            LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlCustomFilters
            // 
            ((global::System.Windows.Forms.Control)LayoutControlCustomFilters).Location = new global::System.Drawing.Point(12, 64);
            ((global::System.Windows.Forms.Control)LayoutControlCustomFilters).Name = "LayoutControlCustomFilters";
            LayoutControlCustomFilters.Root = Root;
            ((global::System.Windows.Forms.Control)LayoutControlCustomFilters).Size = new global::System.Drawing.Size(1048, 20);
            ((global::System.Windows.Forms.Control)LayoutControlCustomFilters).TabIndex = 5;
            ((global::System.Windows.Forms.Control)LayoutControlCustomFilters).Text = "LayoutControl2";
            // 
            // Root
            // 
            Root.CustomizationFormText = "Root";
            Root.EnableIndentsWithoutBorders = global::DevExpress.Utils.DefaultBoolean.True;
            Root.GroupBordersVisible = false;
            Root.Location = new global::System.Drawing.Point(0, 0);
            Root.Name = "Root";
            Root.Size = new global::System.Drawing.Size(1048, 20);
            Root.Text = "Root";
            Root.TextVisible = false;
            // 
            // dteTo
            // 
            dteTo.EditValue = null;
            ((global::System.Windows.Forms.Control)dteTo).Enabled = false;
            ((global::System.Windows.Forms.Control)dteTo).Location = new global::System.Drawing.Point(798, 38);
            ((global::System.Windows.Forms.Control)dteTo).Name = "dteTo";
            dteTo.Properties.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, global::DevExpress.XtraEditors.ImageLocation.MiddleCenter, ((global::System.Drawing.Image)resources.GetObject("dteTo.Properties.Buttons")), new global::DevExpress.Utils.KeyShortcut(global::System.Windows.Forms.Keys.None), DateEdit1_Button1_SerializableAppearanceObject2, "", null, null, true) });
            dteTo.Properties.VistaTimeProperties.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton() });
            ((global::System.Windows.Forms.Control)dteTo).Size = new global::System.Drawing.Size(122, 20);
            ((global::DevExpress.XtraEditors.BaseControl)dteTo).StyleController = (global::DevExpress.XtraEditors.IStyleController)LayoutControl1;
            ((global::System.Windows.Forms.Control)dteTo).TabIndex = 3;
            // 
            // btnGetData
            // 
            btnGetData.Image = global::vellaLix.UI.My.Resources.Resources.next_16;
            ((global::System.Windows.Forms.Control)btnGetData).Location = new global::System.Drawing.Point(924, 12);
            ((global::System.Windows.Forms.Control)btnGetData).Name = "btnGetData";
            ((global::System.Windows.Forms.Control)btnGetData).Size = new global::System.Drawing.Size(153, 22);
            ((global::DevExpress.XtraEditors.BaseControl)btnGetData).StyleController = (global::DevExpress.XtraEditors.IStyleController)LayoutControl1;
            ((global::System.Windows.Forms.Control)btnGetData).TabIndex = 2;
            btnGetData.Text = "Go";
            // 
            // dteFrom
            // 
            dteFrom.EditValue = null;
            ((global::System.Windows.Forms.Control)dteFrom).Enabled = false;
            ((global::System.Windows.Forms.Control)dteFrom).Location = new global::System.Drawing.Point(798, 12);
            ((global::System.Windows.Forms.Control)dteFrom).Name = "dteFrom";
            dteFrom.Properties.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, global::DevExpress.XtraEditors.ImageLocation.MiddleCenter, ((global::System.Drawing.Image)resources.GetObject("dteFrom.Properties.Buttons")), new global::DevExpress.Utils.KeyShortcut(global::System.Windows.Forms.Keys.None), DateEdit2_Button1_SerializableAppearanceObject4, "", null, null, true) });
            dteFrom.Properties.VistaTimeProperties.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton() });
            ((global::System.Windows.Forms.Control)dteFrom).Size = new global::System.Drawing.Size(122, 20);
            ((global::DevExpress.XtraEditors.BaseControl)dteFrom).StyleController = (global::DevExpress.XtraEditors.IStyleController)LayoutControl1;
            ((global::System.Windows.Forms.Control)dteFrom).TabIndex = 1;
            // 
            // RadioGroup1
            // 
            RadioGroup1.EditValue = 1;
            ((global::System.Windows.Forms.Control)RadioGroup1).Location = new global::System.Drawing.Point(192, 12);
            ((global::System.Windows.Forms.Control)RadioGroup1).Name = "RadioGroup1";
            RadioGroup1.Properties.Columns = 3;
            RadioGroup1.Properties.Items.AddRange(new global::DevExpress.XtraEditors.Controls.RadioGroupItem[] { new global::DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Month"), new global::DevExpress.XtraEditors.Controls.RadioGroupItem(3, "3 mths"), new global::DevExpress.XtraEditors.Controls.RadioGroupItem(6, "6 mths"), new global::DevExpress.XtraEditors.Controls.RadioGroupItem(12, "12 mths"), new global::DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All Clients"), new global::DevExpress.XtraEditors.Controls.RadioGroupItem(100, "Date Range") });
            ((global::System.Windows.Forms.Control)RadioGroup1).Size = new global::System.Drawing.Size(505, 48);
            ((global::DevExpress.XtraEditors.BaseControl)RadioGroup1).StyleController = (global::DevExpress.XtraEditors.IStyleController)LayoutControl1;
            ((global::System.Windows.Forms.Control)RadioGroup1).TabIndex = 0;
            // 
            // MaintenanceGridControl
            // 
            MaintenanceGridControl.Dock = global::System.Windows.Forms.DockStyle.Fill;
            ((global::System.Windows.Forms.Control)MaintenanceGridControl).Location = new global::System.Drawing.Point(0, 144);
            MaintenanceGridControl.MainView = GridView1;
            ((global::System.Windows.Forms.Control)MaintenanceGridControl).Name = "MaintenanceGridControl";
            ((global::DevExpress.XtraEditors.Container.EditorContainer)MaintenanceGridControl).RepositoryItems.AddRange(new global::DevExpress.XtraEditors.Repository.RepositoryItem[] { RepositoryItemMemoExEdit1, repoPractitionerLUE });
            MaintenanceGridControl.ShowOnlyPredefinedDetails = true;
            ((global::System.Windows.Forms.Control)MaintenanceGridControl).Size = new global::System.Drawing.Size(1089, 430);
            ((global::System.Windows.Forms.Control)MaintenanceGridControl).TabIndex = 20;
            MaintenanceGridControl.UseEmbeddedNavigator = true;
            MaintenanceGridControl.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { GridView1 });
            // 
            // GridView1
            // 
            GridView1.Columns.AddRange(new global::DevExpress.XtraGrid.Columns.GridColumn[] { colClientGUID, colFirstName, colLastName, colPreferredName, colFriendlyClientID, colDOB, colSMSReminder, colEmailReminder, colPhoneReminder, colInactive, colPrivacyFormSigned, colPractitioner, colGender, colMailingList, colNotes, colRedFlag, colRedFlagNote, colClientFirstLastName });
            GridView1.GridControl = MaintenanceGridControl;
            ((global::DevExpress.XtraGrid.Views.Base.BaseView)GridView1).Name = "GridView1";
            GridView1.OptionsView.EnableAppearanceEvenRow = true;
            GridView1.OptionsView.EnableAppearanceOddRow = true;
            // 
            // colClientGUID
            // 
            colClientGUID.AppearanceHeader.Options.UseTextOptions = true;
            colClientGUID.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colClientGUID.Caption = "ID";
            colClientGUID.FieldName = "ClientGUID";
            colClientGUID.Name = "colClientGUID";
            // 
            // colFirstName
            // 
            colFirstName.AppearanceHeader.Options.UseTextOptions = true;
            colFirstName.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colFirstName.Caption = "First Name";
            colFirstName.FieldName = "FirstName";
            colFirstName.Name = "colFirstName";
            colFirstName.Visible = true;
            colFirstName.VisibleIndex = 0;
            // 
            // colLastName
            // 
            colLastName.AppearanceHeader.Options.UseTextOptions = true;
            colLastName.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colLastName.Caption = "Last Name";
            colLastName.FieldName = "LastName";
            colLastName.Name = "colLastName";
            colLastName.Visible = true;
            colLastName.VisibleIndex = 1;
            // 
            // colPreferredName
            // 
            colPreferredName.AppearanceHeader.Options.UseTextOptions = true;
            colPreferredName.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colPreferredName.Caption = "Preferred Name";
            colPreferredName.FieldName = "PreferredName";
            colPreferredName.Name = "colPreferredName";
            colPreferredName.Visible = true;
            colPreferredName.VisibleIndex = 2;
            // 
            // colFriendlyClientID
            // 
            colFriendlyClientID.AppearanceCell.Options.UseTextOptions = true;
            colFriendlyClientID.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colFriendlyClientID.AppearanceHeader.Options.UseTextOptions = true;
            colFriendlyClientID.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colFriendlyClientID.Caption = "FriendlyClientID";
            colFriendlyClientID.FieldName = "FriendlyClientID";
            colFriendlyClientID.Name = "colFriendlyClientID";
            colFriendlyClientID.Visible = true;
            colFriendlyClientID.VisibleIndex = 3;
            // 
            // colDOB
            // 
            colDOB.AppearanceCell.Options.UseTextOptions = true;
            colDOB.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colDOB.AppearanceHeader.Options.UseTextOptions = true;
            colDOB.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colDOB.Caption = "Birth Date";
            colDOB.FieldName = "DateOfBirth";
            colDOB.Name = "colDOB";
            colDOB.Visible = true;
            colDOB.VisibleIndex = 4;
            // 
            // colSMSReminder
            // 
            colSMSReminder.AppearanceCell.Options.UseTextOptions = true;
            colSMSReminder.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colSMSReminder.AppearanceHeader.Options.UseTextOptions = true;
            colSMSReminder.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colSMSReminder.Caption = "SMS Reminder";
            colSMSReminder.FieldName = "SMS_Reminder";
            colSMSReminder.Name = "colSMSReminder";
            colSMSReminder.Visible = true;
            colSMSReminder.VisibleIndex = 5;
            // 
            // colEmailReminder
            // 
            colEmailReminder.AppearanceCell.Options.UseTextOptions = true;
            colEmailReminder.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colEmailReminder.AppearanceHeader.Options.UseTextOptions = true;
            colEmailReminder.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colEmailReminder.Caption = "Email Reminder";
            colEmailReminder.FieldName = "Email_Reminder";
            colEmailReminder.Name = "colEmailReminder";
            colEmailReminder.Visible = true;
            colEmailReminder.VisibleIndex = 6;
            // 
            // colPhoneReminder
            // 
            colPhoneReminder.AppearanceCell.Options.UseTextOptions = true;
            colPhoneReminder.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colPhoneReminder.AppearanceHeader.Options.UseTextOptions = true;
            colPhoneReminder.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colPhoneReminder.Caption = "Phone Reminder";
            colPhoneReminder.FieldName = "Phone_Reminder";
            colPhoneReminder.Name = "colPhoneReminder";
            colPhoneReminder.Visible = true;
            colPhoneReminder.VisibleIndex = 7;
            // 
            // colInactive
            // 
            colInactive.AppearanceCell.Options.UseTextOptions = true;
            colInactive.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colInactive.AppearanceHeader.Options.UseTextOptions = true;
            colInactive.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colInactive.Caption = "Inactive";
            colInactive.FieldName = "Deceased";
            colInactive.Name = "colInactive";
            colInactive.Visible = true;
            colInactive.VisibleIndex = 8;
            // 
            // colPrivacyFormSigned
            // 
            colPrivacyFormSigned.AppearanceCell.Options.UseTextOptions = true;
            colPrivacyFormSigned.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colPrivacyFormSigned.AppearanceHeader.Options.UseTextOptions = true;
            colPrivacyFormSigned.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colPrivacyFormSigned.Caption = "Privacy Form Signed";
            colPrivacyFormSigned.FieldName = "PrivacyFormSigned";
            colPrivacyFormSigned.Name = "colPrivacyFormSigned";
            colPrivacyFormSigned.Visible = true;
            colPrivacyFormSigned.VisibleIndex = 9;
            // 
            // colPractitioner
            // 
            colPractitioner.AppearanceHeader.Options.UseTextOptions = true;
            colPractitioner.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colPractitioner.Caption = "Practitioner";
            colPractitioner.ColumnEdit = repoPractitionerLUE;
            colPractitioner.FieldName = "ClientPractitionerID";
            colPractitioner.Name = "colPractitioner";
            colPractitioner.OptionsColumn.AllowEdit = false;
            colPractitioner.Visible = true;
            colPractitioner.VisibleIndex = 10;
            // 
            // repoPractitionerLUE
            // 
            repoPractitionerLUE.AllowNullInput = global::DevExpress.Utils.DefaultBoolean.True;
            repoPractitionerLUE.AutoHeight = false;
            repoPractitionerLUE.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            repoPractitionerLUE.Name = "repoPractitionerLUE";
            repoPractitionerLUE.NullText = "";
            ((global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)repoPractitionerLUE).NullValuePrompt = "Choose...";
            ((global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)repoPractitionerLUE).NullValuePromptShowForEmptyValue = true;
            // 
            // colGender
            // 
            colGender.AppearanceCell.Options.UseTextOptions = true;
            colGender.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colGender.AppearanceHeader.Options.UseTextOptions = true;
            colGender.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colGender.Caption = "Gender";
            colGender.FieldName = "Gender";
            colGender.Name = "colGender";
            colGender.Visible = true;
            colGender.VisibleIndex = 11;
            // 
            // colMailingList
            // 
            colMailingList.AppearanceCell.Options.UseTextOptions = true;
            colMailingList.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colMailingList.AppearanceHeader.Options.UseTextOptions = true;
            colMailingList.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colMailingList.Caption = "Mailing List";
            colMailingList.FieldName = "MailingList";
            colMailingList.Name = "colMailingList";
            colMailingList.Visible = true;
            colMailingList.VisibleIndex = 12;
            // 
            // colNotes
            // 
            colNotes.AppearanceHeader.Options.UseTextOptions = true;
            colNotes.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colNotes.Caption = "Notes";
            colNotes.FieldName = "Notes";
            colNotes.Name = "colNotes";
            colNotes.Visible = true;
            colNotes.VisibleIndex = 13;
            // 
            // colRedFlag
            // 
            colRedFlag.AppearanceCell.Options.UseTextOptions = true;
            colRedFlag.AppearanceCell.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colRedFlag.AppearanceHeader.Options.UseTextOptions = true;
            colRedFlag.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colRedFlag.Caption = "Red Flag";
            colRedFlag.FieldName = "RedFlag";
            colRedFlag.Name = "colRedFlag";
            colRedFlag.Visible = true;
            colRedFlag.VisibleIndex = 14;
            // 
            // colRedFlagNote
            // 
            colRedFlagNote.AppearanceHeader.Options.UseTextOptions = true;
            colRedFlagNote.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colRedFlagNote.Caption = "Red Flag Note";
            colRedFlagNote.ColumnEdit = RepositoryItemMemoExEdit1;
            colRedFlagNote.FieldName = "RedFlagNote";
            colRedFlagNote.Name = "colRedFlagNote";
            colRedFlagNote.Visible = true;
            colRedFlagNote.VisibleIndex = 15;
            // 
            // RepositoryItemMemoExEdit1
            // 
            RepositoryItemMemoExEdit1.AutoHeight = false;
            RepositoryItemMemoExEdit1.Buttons.AddRange(new global::DevExpress.XtraEditors.Controls.EditorButton[] { new global::DevExpress.XtraEditors.Controls.EditorButton(global::DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1";
            // 
            // colClientFirstLastName
            // 
            colClientFirstLastName.AppearanceHeader.Options.UseTextOptions = true;
            colClientFirstLastName.AppearanceHeader.TextOptions.HAlignment = global::DevExpress.Utils.HorzAlignment.Center;
            colClientFirstLastName.Caption = "Full Name";
            colClientFirstLastName.FieldName = "ClientFirstLastName";
            colClientFirstLastName.Name = "colClientFirstLastName";
            // 
            // ClientHILookupView
            // 
            Controls.Add(MaintenanceGridControl);
            Controls.Add(LayoutControl1);
            Name = "ClientHILookupView";
            Controls.SetChildIndex((global::System.Windows.Forms.Control)LayoutControl1, 0);
            Controls.SetChildIndex((global::System.Windows.Forms.Control)MaintenanceGridControl, 0);
            ((global::System.ComponentModel.ISupportInitialize)chkFilter.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            ((global::System.Windows.Forms.Control)LayoutControl1).ResumeLayout(false);
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlCustomFilters).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)Root).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties.VistaTimeProperties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties.VistaTimeProperties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)RadioGroup1.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)MaintenanceGridControl).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)GridView1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)repoPractitionerLUE).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)RepositoryItemMemoExEdit1).EndInit();
            ResumeLayout(false);
        }

        private global::DevExpress.XtraEditors.CheckEdit _chkFilter;

        internal virtual global::DevExpress.XtraEditors.CheckEdit chkFilter
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _chkFilter;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkFilter = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual global::DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControl1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private global::DevExpress.XtraEditors.DateEdit _dteTo;

        internal virtual global::DevExpress.XtraEditors.DateEdit dteTo
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _dteTo;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _dteTo = value;
            }
        }

        private global::DevExpress.XtraEditors.SimpleButton _btnGetData;

        internal virtual global::DevExpress.XtraEditors.SimpleButton btnGetData
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _btnGetData;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btnGetData = value;
            }
        }

        private global::DevExpress.XtraEditors.DateEdit _dteFrom;

        internal virtual global::DevExpress.XtraEditors.DateEdit dteFrom
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _dteFrom;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _dteFrom = value;
            }
        }

        private global::DevExpress.XtraEditors.RadioGroup _RadioGroup1;

        internal virtual global::DevExpress.XtraEditors.RadioGroup RadioGroup1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _RadioGroup1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _RadioGroup1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlGroup1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlItem1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlItem2;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlItem3;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlItem4;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlItem5;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        private global::DevExpress.XtraGrid.GridControl _MaintenanceGridControl;

        internal virtual global::DevExpress.XtraGrid.GridControl MaintenanceGridControl
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _MaintenanceGridControl;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _MaintenanceGridControl = value;
            }
        }

        private global::DevExpress.XtraGrid.Views.Grid.GridView _GridView1;

        internal virtual global::DevExpress.XtraGrid.Views.Grid.GridView GridView1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _GridView1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridView1 = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colClientGUID;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colClientGUID
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colClientGUID;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colFirstName;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colFirstName
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colFirstName;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colFirstName = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colLastName;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colLastName
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colLastName;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colLastName = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colPreferredName;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colPreferredName
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colPreferredName;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPreferredName = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colFriendlyClientID;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colFriendlyClientID
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colFriendlyClientID;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colFriendlyClientID = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colDOB;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colDOB
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colDOB;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colDOB = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colSMSReminder;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colSMSReminder
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colSMSReminder;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colSMSReminder = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colEmailReminder;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colEmailReminder
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colEmailReminder;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colEmailReminder = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colPhoneReminder;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colPhoneReminder
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colPhoneReminder;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPhoneReminder = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colInactive;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colInactive
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colInactive;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInactive = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colPrivacyFormSigned;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colPrivacyFormSigned
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colPrivacyFormSigned;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPrivacyFormSigned = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colPractitioner;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colPractitioner
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colPractitioner;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPractitioner = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colGender;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colGender
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colGender;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colGender = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colMailingList;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colMailingList
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colMailingList;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colMailingList = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colNotes;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colNotes
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colNotes;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colNotes = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colRedFlag;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colRedFlag
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colRedFlag;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colRedFlag = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colRedFlagNote;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colRedFlagNote
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colRedFlagNote;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colRedFlagNote = value;
            }
        }

        private global::DevExpress.XtraGrid.Columns.GridColumn _colClientFirstLastName;

        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colClientFirstLastName
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _colClientFirstLastName;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colClientFirstLastName = value;
            }
        }

        private global::DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;

        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _EmptySpaceItem1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        private global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _repoPractitionerLUE;

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoPractitionerLUE
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _repoPractitionerLUE;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _repoPractitionerLUE = value;
            }
        }

        private global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit _RepositoryItemMemoExEdit1;

        internal virtual global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit RepositoryItemMemoExEdit1
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _RepositoryItemMemoExEdit1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _RepositoryItemMemoExEdit1 = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControl _LayoutControlCustomFilters;

        internal virtual global::DevExpress.XtraLayout.LayoutControl LayoutControlCustomFilters
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlCustomFilters;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlCustomFilters = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlGroup _Root;

        internal virtual global::DevExpress.XtraLayout.LayoutControlGroup Root
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _Root;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Root = value;
            }
        }

        private global::DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;

        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _LayoutControlItem6;
            }

            [global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }
    }
}
