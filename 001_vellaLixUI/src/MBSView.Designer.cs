using BelteZa;
using DevExpress.Data.Filtering;
using DevExpress.XtraEditors;
namespace vellaLix.UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    partial class MBSView : DevExpress.XtraEditors.XtraUserControl
    {

        //UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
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
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DevExpress.Utils.SuperToolTip SuperToolTip1 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem2 = new DevExpress.Utils.ToolTipItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MBSView));
            this.MaintenanceGridControl = new DevExpress.XtraGrid.GridControl();
            this.XpCollection1 = new DevExpress.Xpo.XPCollection(this.components);
            this.GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colItemNum = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDescription = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colSubItemNum = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemEndDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colCategory = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colGroup = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colSubGroup = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colSubHeading = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFeeType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colProviderType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNewItem = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemChange = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAnaesChange = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDescriptorChange = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFeeChange = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEMSNChange = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEMSNCap = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colBenefitType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoCurrency = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.colBenefitStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFeeStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colScheduleFee = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colBasicUnits = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEMSNStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEMSNEndDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEMSNCapAmount = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEMSNChangeDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDescriptionStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colQFEStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colQFEEndDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDerivedFeeStartDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDerivedFee = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colBenefit100 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colBenefit75 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colBenefit85 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAnaes = new DevExpress.XtraGrid.Columns.GridColumn();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.btnGetMBS = new DevExpress.XtraEditors.SimpleButton();
            this.btnUpdateProducts = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.ddDescription = new DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit();
            ((System.ComponentModel.ISupportInitialize)(this.MaintenanceGridControl)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.XpCollection1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.repoCurrency)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddDescription)).BeginInit();
            this.SuspendLayout();
            // 
            //MaintenanceGridControl
            // 
            this.MaintenanceGridControl.DataMember = null;
            this.MaintenanceGridControl.DataSource = this.XpCollection1;
            this.MaintenanceGridControl.Location = new System.Drawing.Point(12, 12);
            this.MaintenanceGridControl.MainView = this.GridView1;
            this.MaintenanceGridControl.Name = "MaintenanceGridControl";
            this.MaintenanceGridControl.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.repoCurrency,
            this.ddDescription});
            this.MaintenanceGridControl.Size = new System.Drawing.Size(936, 328);
            this.MaintenanceGridControl.TabIndex = 1;
            this.MaintenanceGridControl.UseEmbeddedNavigator = true;
            this.MaintenanceGridControl.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.GridView1});
            this.MaintenanceGridControl.EmbeddedNavigator.ButtonClick += new DevExpress.XtraEditors.NavigatorButtonClickEventHandler(this.MaintenanceGridControl_EmbeddedNavigator_ButtonClick);

            // 
            //XpCollection1
            // 
            this.XpCollection1.ObjectType = typeof(vellaLix.Data.MBS);
            // 
            //GridView1
            // 
            this.GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colItemNum,
            this.colDescription,
            this.colSubItemNum,
            this.colItemStartDate,
            this.colItemEndDate,
            this.colCategory,
            this.colGroup,
            this.colSubGroup,
            this.colSubHeading,
            this.colItemType,
            this.colFeeType,
            this.colProviderType,
            this.colNewItem,
            this.colItemChange,
            this.colAnaesChange,
            this.colDescriptorChange,
            this.colFeeChange,
            this.colEMSNChange,
            this.colEMSNCap,
            this.colBenefitType,
            this.colBenefitStartDate,
            this.colFeeStartDate,
            this.colScheduleFee,
            this.colBasicUnits,
            this.colEMSNStartDate,
            this.colEMSNEndDate,
            this.colEMSNCapAmount,
            this.colEMSNChangeDate,
            this.colDescriptionStartDate,
            this.colQFEStartDate,
            this.colQFEEndDate,
            this.colDerivedFeeStartDate,
            this.colDerivedFee,
            this.colBenefit100,
            this.colBenefit75,
            this.colBenefit85,
            this.colAnaes});
            this.GridView1.GridControl = this.MaintenanceGridControl;
            this.GridView1.Name = "GridView1";
            this.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
            this.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False;
            this.GridView1.OptionsBehavior.AllowIncrementalSearch = true;
            this.GridView1.OptionsLayout.LayoutVersion = "5.0";
            this.GridView1.OptionsView.EnableAppearanceEvenRow = true;
            this.GridView1.OptionsView.EnableAppearanceOddRow = true;
            this.GridView1.KeyDown += new System.Windows.Forms.KeyEventHandler(this.GridView1_KeyDown);
            // 
            //colItemNum
            // 
            this.colItemNum.FieldName = "ItemNum";
            this.colItemNum.Name = "colItemNum";
            this.colItemNum.OptionsColumn.AllowEdit = false;
            this.colItemNum.Visible = true;
            this.colItemNum.VisibleIndex = 0;
            this.colItemNum.Width = 87;
            // 
            //colDescription
            // 
            this.colDescription.ColumnEdit = this.ddDescription;
            this.colDescription.FieldName = "Description";
            this.colDescription.Name = "colDescription";
            this.colDescription.Visible = true;
            this.colDescription.VisibleIndex = 1;
            this.colDescription.Width = 208;
            // 
            //colSubItemNum
            // 
            this.colSubItemNum.FieldName = "SubItemNum";
            this.colSubItemNum.Name = "colSubItemNum";
            this.colSubItemNum.Width = 20;
            // 
            //colItemStartDate
            // 
            this.colItemStartDate.FieldName = "ItemStartDate";
            this.colItemStartDate.Name = "colItemStartDate";
            this.colItemStartDate.Width = 20;
            // 
            //colItemEndDate
            // 
            this.colItemEndDate.FieldName = "ItemEndDate";
            this.colItemEndDate.Name = "colItemEndDate";
            this.colItemEndDate.Width = 20;
            // 
            //colCategory
            // 
            this.colCategory.FieldName = "Category";
            this.colCategory.Name = "colCategory";
            this.colCategory.Width = 20;
            // 
            //colGroup
            // 
            this.colGroup.FieldName = "Group";
            this.colGroup.Name = "colGroup";
            this.colGroup.Width = 20;
            // 
            //colSubGroup
            // 
            this.colSubGroup.FieldName = "SubGroup";
            this.colSubGroup.Name = "colSubGroup";
            this.colSubGroup.Width = 20;
            // 
            //colSubHeading
            // 
            this.colSubHeading.FieldName = "SubHeading";
            this.colSubHeading.Name = "colSubHeading";
            this.colSubHeading.Width = 20;
            // 
            //colItemType
            // 
            this.colItemType.FieldName = "ItemType";
            this.colItemType.Name = "colItemType";
            this.colItemType.OptionsColumn.AllowEdit = false;
            this.colItemType.Visible = true;
            this.colItemType.VisibleIndex = 3;
            this.colItemType.Width = 60;
            // 
            //colFeeType
            // 
            this.colFeeType.FieldName = "FeeType";
            this.colFeeType.Name = "colFeeType";
            this.colFeeType.OptionsColumn.AllowEdit = false;
            this.colFeeType.Visible = true;
            this.colFeeType.VisibleIndex = 4;
            this.colFeeType.Width = 60;
            // 
            //colProviderType
            // 
            this.colProviderType.FieldName = "ProviderType";
            this.colProviderType.Name = "colProviderType";
            this.colProviderType.Width = 20;
            // 
            //colNewItem
            // 
            this.colNewItem.FieldName = "NewItem";
            this.colNewItem.Name = "colNewItem";
            this.colNewItem.OptionsColumn.AllowEdit = false;
            this.colNewItem.Visible = true;
            this.colNewItem.VisibleIndex = 6;
            this.colNewItem.Width = 60;
            // 
            //colItemChange
            // 
            this.colItemChange.FieldName = "ItemChange";
            this.colItemChange.Name = "colItemChange";
            this.colItemChange.OptionsColumn.AllowEdit = false;
            this.colItemChange.Visible = true;
            this.colItemChange.VisibleIndex = 7;
            this.colItemChange.Width = 60;
            // 
            //colAnaesChange
            // 
            this.colAnaesChange.FieldName = "AnaesChange";
            this.colAnaesChange.Name = "colAnaesChange";
            this.colAnaesChange.Width = 20;
            // 
            //colDescriptorChange
            // 
            this.colDescriptorChange.FieldName = "DescriptorChange";
            this.colDescriptorChange.Name = "colDescriptorChange";
            this.colDescriptorChange.Width = 20;
            // 
            //colFeeChange
            // 
            this.colFeeChange.FieldName = "FeeChange";
            this.colFeeChange.Name = "colFeeChange";
            this.colFeeChange.Width = 20;
            // 
            //colEMSNChange
            // 
            this.colEMSNChange.FieldName = "EMSNChange";
            this.colEMSNChange.Name = "colEMSNChange";
            this.colEMSNChange.Width = 20;
            // 
            //colEMSNCap
            // 
            this.colEMSNCap.FieldName = "EMSNCap";
            this.colEMSNCap.Name = "colEMSNCap";
            this.colEMSNCap.Width = 20;
            // 
            //colBenefitType
            // 
            this.colBenefitType.ColumnEdit = this.repoCurrency;
            this.colBenefitType.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colBenefitType.FieldName = "BenefitType";
            this.colBenefitType.Name = "colBenefitType";
            this.colBenefitType.OptionsColumn.AllowEdit = false;
            this.colBenefitType.Visible = true;
            this.colBenefitType.VisibleIndex = 8;
            this.colBenefitType.Width = 60;
            // 
            //repoCurrency
            // 
            this.repoCurrency.AutoHeight = false;
            this.repoCurrency.DisplayFormat.FormatString = "c";
            this.repoCurrency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom;
            this.repoCurrency.Mask.EditMask = "c";
            this.repoCurrency.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.repoCurrency.MaxLength = 100;
            this.repoCurrency.Name = "repoCurrency";
            // 
            //colBenefitStartDate
            // 
            this.colBenefitStartDate.ColumnEdit = this.repoCurrency;
            this.colBenefitStartDate.DisplayFormat.FormatString = "c";
            this.colBenefitStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colBenefitStartDate.FieldName = "BenefitStartDate";
            this.colBenefitStartDate.Name = "colBenefitStartDate";
            this.colBenefitStartDate.OptionsColumn.AllowEdit = false;
            this.colBenefitStartDate.Visible = true;
            this.colBenefitStartDate.VisibleIndex = 9;
            this.colBenefitStartDate.Width = 60;
            // 
            //colFeeStartDate
            // 
            this.colFeeStartDate.FieldName = "FeeStartDate";
            this.colFeeStartDate.Name = "colFeeStartDate";
            this.colFeeStartDate.OptionsColumn.AllowEdit = false;
            this.colFeeStartDate.Visible = true;
            this.colFeeStartDate.VisibleIndex = 5;
            this.colFeeStartDate.Width = 60;
            // 
            //colScheduleFee
            // 
            this.colScheduleFee.ColumnEdit = this.repoCurrency;
            this.colScheduleFee.DisplayFormat.FormatString = "c";
            this.colScheduleFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colScheduleFee.FieldName = "ScheduleFee";
            this.colScheduleFee.Name = "colScheduleFee";
            this.colScheduleFee.OptionsColumn.AllowEdit = false;
            this.colScheduleFee.Visible = true;
            this.colScheduleFee.VisibleIndex = 2;
            this.colScheduleFee.Width = 93;
            // 
            //colBasicUnits
            // 
            this.colBasicUnits.FieldName = "BasicUnits";
            this.colBasicUnits.Name = "colBasicUnits";
            this.colBasicUnits.Width = 20;
            // 
            //colEMSNStartDate
            // 
            this.colEMSNStartDate.FieldName = "EMSNStartDate";
            this.colEMSNStartDate.Name = "colEMSNStartDate";
            this.colEMSNStartDate.Width = 20;
            // 
            //colEMSNEndDate
            // 
            this.colEMSNEndDate.FieldName = "EMSNEndDate";
            this.colEMSNEndDate.Name = "colEMSNEndDate";
            this.colEMSNEndDate.Width = 20;
            // 
            //colEMSNCapAmount
            // 
            this.colEMSNCapAmount.FieldName = "EMSNCapAmount";
            this.colEMSNCapAmount.Name = "colEMSNCapAmount";
            this.colEMSNCapAmount.Width = 20;
            // 
            //colEMSNChangeDate
            // 
            this.colEMSNChangeDate.FieldName = "EMSNChangeDate";
            this.colEMSNChangeDate.Name = "colEMSNChangeDate";
            this.colEMSNChangeDate.Width = 20;
            // 
            //colDescriptionStartDate
            // 
            this.colDescriptionStartDate.FieldName = "DescriptionStartDate";
            this.colDescriptionStartDate.Name = "colDescriptionStartDate";
            this.colDescriptionStartDate.Width = 20;
            // 
            //colQFEStartDate
            // 
            this.colQFEStartDate.FieldName = "QFEStartDate";
            this.colQFEStartDate.Name = "colQFEStartDate";
            this.colQFEStartDate.Width = 20;
            // 
            //colQFEEndDate
            // 
            this.colQFEEndDate.FieldName = "QFEEndDate";
            this.colQFEEndDate.Name = "colQFEEndDate";
            this.colQFEEndDate.Width = 20;
            // 
            //colDerivedFeeStartDate
            // 
            this.colDerivedFeeStartDate.FieldName = "DerivedFeeStartDate";
            this.colDerivedFeeStartDate.Name = "colDerivedFeeStartDate";
            this.colDerivedFeeStartDate.Width = 20;
            // 
            //colDerivedFee
            // 
            this.colDerivedFee.FieldName = "DerivedFee";
            this.colDerivedFee.Name = "colDerivedFee";
            this.colDerivedFee.Width = 20;
            // 
            //colBenefit100
            // 
            this.colBenefit100.FieldName = "Benefit100";
            this.colBenefit100.Name = "colBenefit100";
            this.colBenefit100.Width = 20;
            // 
            //colBenefit75
            // 
            this.colBenefit75.ColumnEdit = this.repoCurrency;
            this.colBenefit75.DisplayFormat.FormatString = "c";
            this.colBenefit75.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colBenefit75.FieldName = "Benefit75";
            this.colBenefit75.Name = "colBenefit75";
            this.colBenefit75.OptionsColumn.AllowEdit = false;
            this.colBenefit75.Visible = true;
            this.colBenefit75.VisibleIndex = 10;
            this.colBenefit75.Width = 60;
            // 
            //colBenefit85
            // 
            this.colBenefit85.ColumnEdit = this.repoCurrency;
            this.colBenefit85.DisplayFormat.FormatString = "c";
            this.colBenefit85.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colBenefit85.FieldName = "Benefit85";
            this.colBenefit85.Name = "colBenefit85";
            this.colBenefit85.OptionsColumn.AllowEdit = false;
            this.colBenefit85.Visible = true;
            this.colBenefit85.VisibleIndex = 11;
            this.colBenefit85.Width = 74;
            // 
            //colAnaes
            // 
            this.colAnaes.FieldName = "Anaes";
            this.colAnaes.Name = "colAnaes";
            this.colAnaes.Width = 20;
            // 
            //LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.LabelControl1);
            this.LayoutControl1.Controls.Add(this.btnGetMBS);
            this.LayoutControl1.Controls.Add(this.btnUpdateProducts);
            this.LayoutControl1.Controls.Add(this.MaintenanceGridControl);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(960, 378);
            this.LayoutControl1.TabIndex = 3;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            //LabelControl1
            // 
            this.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl1.Location = new System.Drawing.Point(12, 344);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(90, 13);
            this.LabelControl1.StyleController = this.LayoutControl1;
            this.LabelControl1.TabIndex = 6;
            this.LabelControl1.Text = "No previous import";
            this.LabelControl1.UseMnemonic = false;
            // 
            //btnGetMBS
            // 
            this.btnGetMBS.Location = new System.Drawing.Point(650, 344);
            this.btnGetMBS.Name = "btnGetMBS";
            this.btnGetMBS.Size = new System.Drawing.Size(145, 22);
            this.btnGetMBS.StyleController = this.LayoutControl1;
            this.btnGetMBS.TabIndex = 5;
            this.btnGetMBS.Text = "Get latest MBS File";
            this.btnGetMBS.Click += new System.EventHandler(this.btnImportMBS_Click);
            // 
            //btnUpdateProducts
            // 
            this.btnUpdateProducts.Location = new System.Drawing.Point(799, 344);
            this.btnUpdateProducts.Name = "btnUpdateProducts";
            this.btnUpdateProducts.Size = new System.Drawing.Size(149, 22);
            this.btnUpdateProducts.StyleController = this.LayoutControl1;
            SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True;
            ToolTipTitleItem1.Text = "Update Products and Services";
            ToolTipItem2.LeftIndent = 6;
            ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text");
            SuperToolTip1.Items.Add(ToolTipTitleItem1);
            SuperToolTip1.Items.Add(ToolTipItem2);
            this.btnUpdateProducts.SuperTip = SuperToolTip1;
            this.btnUpdateProducts.TabIndex = 4;
            this.btnUpdateProducts.Text = "Update Products && Services";
            this.btnUpdateProducts.Click += new System.EventHandler(this.btnUpdateProducts_Click);
            // 
            //LayoutControlGroup1
            // 
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem1,
            this.LayoutControlItem3,
            this.EmptySpaceItem1,
            this.LayoutControlItem4,
            this.LayoutControlItem2});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(960, 378);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            //LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.MaintenanceGridControl;
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(940, 332);
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            // 
            //LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnGetMBS;
            this.LayoutControlItem3.Location = new System.Drawing.Point(638, 332);
            this.LayoutControlItem3.MinSize = new System.Drawing.Size(110, 26);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(149, 26);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            //EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new System.Drawing.Point(94, 332);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(544, 26);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            //LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.LabelControl1;
            this.LayoutControlItem4.Location = new System.Drawing.Point(0, 332);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(94, 26);
            this.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextToControlDistance = 0;
            this.LayoutControlItem4.TextVisible = false;
            // 
            //LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.btnUpdateProducts;
            this.LayoutControlItem2.Location = new System.Drawing.Point(787, 332);
            this.LayoutControlItem2.MinSize = new System.Drawing.Size(153, 26);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(153, 26);
            this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            //ddDescription
            // 
            this.ddDescription.AutoHeight = false;
            this.ddDescription.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddDescription.Name = "ddDescription";
            this.ddDescription.ReadOnly = true;
            this.ddDescription.ShowIcon = false;
            // 
            //MBSView
            // 
            this.Controls.Add(this.LayoutControl1);
            this.Name = "MBSView";
            this.Size = new System.Drawing.Size(960, 378);
            ((System.ComponentModel.ISupportInitialize)(this.MaintenanceGridControl)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.XpCollection1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.repoCurrency)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddDescription)).EndInit();
            this.ResumeLayout(false);

        }
        internal DevExpress.XtraGrid.GridControl MaintenanceGridControl;
        internal DevExpress.XtraGrid.Views.Grid.GridView GridView1;
        internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit repoCurrency;
        internal DevExpress.Xpo.XPCollection XpCollection1;
        internal DevExpress.XtraGrid.Columns.GridColumn colItemNum;
        internal DevExpress.XtraGrid.Columns.GridColumn colSubItemNum;
        internal DevExpress.XtraGrid.Columns.GridColumn colItemStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colItemEndDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colCategory;
        internal DevExpress.XtraGrid.Columns.GridColumn colGroup;
        internal DevExpress.XtraGrid.Columns.GridColumn colSubGroup;
        internal DevExpress.XtraGrid.Columns.GridColumn colSubHeading;
        internal DevExpress.XtraGrid.Columns.GridColumn colItemType;
        internal DevExpress.XtraGrid.Columns.GridColumn colFeeType;
        internal DevExpress.XtraGrid.Columns.GridColumn colProviderType;
        internal DevExpress.XtraGrid.Columns.GridColumn colNewItem;
        internal DevExpress.XtraGrid.Columns.GridColumn colItemChange;
        internal DevExpress.XtraGrid.Columns.GridColumn colAnaesChange;
        internal DevExpress.XtraGrid.Columns.GridColumn colDescriptorChange;
        internal DevExpress.XtraGrid.Columns.GridColumn colFeeChange;
        internal DevExpress.XtraGrid.Columns.GridColumn colEMSNChange;
        internal DevExpress.XtraGrid.Columns.GridColumn colEMSNCap;
        internal DevExpress.XtraGrid.Columns.GridColumn colBenefitType;
        internal DevExpress.XtraGrid.Columns.GridColumn colBenefitStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colFeeStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colScheduleFee;
        internal DevExpress.XtraGrid.Columns.GridColumn colBasicUnits;
        internal DevExpress.XtraGrid.Columns.GridColumn colEMSNStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colEMSNEndDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colEMSNCapAmount;
        internal DevExpress.XtraGrid.Columns.GridColumn colEMSNChangeDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colDescriptionStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colDescription;
        internal DevExpress.XtraGrid.Columns.GridColumn colQFEStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colQFEEndDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colDerivedFeeStartDate;
        internal DevExpress.XtraGrid.Columns.GridColumn colDerivedFee;
        internal DevExpress.XtraGrid.Columns.GridColumn colBenefit100;
        internal DevExpress.XtraGrid.Columns.GridColumn colBenefit75;
        internal DevExpress.XtraGrid.Columns.GridColumn colBenefit85;
        internal DevExpress.XtraGrid.Columns.GridColumn colAnaes;
        internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
        internal DevExpress.XtraEditors.LabelControl LabelControl1;
        internal DevExpress.XtraEditors.SimpleButton btnGetMBS;
        internal DevExpress.XtraEditors.SimpleButton btnUpdateProducts;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
        internal DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit ddDescription;
    }
}
