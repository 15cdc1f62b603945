namespace vellaLix.UI;

partial class BankingReport
{
    private System.ComponentModel.IContainer components;

    protected override void Dispose(bool disposing)
    {
        if (disposing && components != null)
        {
            components.Dispose();
        }
        base.Dispose(disposing);
    }

    private void InitializeComponent()
    {
        components = new System.ComponentModel.Container();
        DevExpress.XtraGrid.GridFormatRule gridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
        DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
        DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
        colPaidAmount = new DevExpress.XtraGrid.Columns.GridColumn();
        grdPayments = new DevExpress.XtraGrid.GridControl();
        PaymentsBindingSource = new System.Windows.Forms.BindingSource(components);
        PaymentsDataSet = new System.Data.DataSet();
        gvPayments = new DevExpress.XtraGrid.Views.Grid.GridView();
        colPaymentGUID = new DevExpress.XtraGrid.Columns.GridColumn();
        colClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
        ddClient = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
        colPaymentDate = new DevExpress.XtraGrid.Columns.GridColumn();
        colPaymentAcceptedBy = new DevExpress.XtraGrid.Columns.GridColumn();
        ddPractitionerList = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
        colPaymentTypeGUID = new DevExpress.XtraGrid.Columns.GridColumn();
        ddPaymentMethod = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
        colPaymentNotes = new DevExpress.XtraGrid.Columns.GridColumn();
        colPaymentsInvoiceGUID = new DevExpress.XtraGrid.Columns.GridColumn();
        colPaymentID = new DevExpress.XtraGrid.Columns.GridColumn();
        ddLinkToPayment = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
        colLocationID = new DevExpress.XtraGrid.Columns.GridColumn();
        ddLocation = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
        colPaymentBanked = new DevExpress.XtraGrid.Columns.GridColumn();
        ddBanked = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
        colPaymentBankedDate = new DevExpress.XtraGrid.Columns.GridColumn();
        ddBankedOn = new DevExpress.XtraEditors.Repository.RepositoryItemDateEdit();
        colGLPractitionerID = new DevExpress.XtraGrid.Columns.GridColumn();
        ddInvoiceID = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
        ddClientEntryTypeID = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
        CurrencyTotal = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
        BarAndDockingController1 = new DevExpress.XtraBars.BarAndDockingController(components);
        SplitContainerControl1 = new DevExpress.XtraEditors.SplitContainerControl();
        chkFilter = new DevExpress.XtraEditors.CheckEdit();
        LabelControl3 = new DevExpress.XtraEditors.LabelControl();
        btnExcel = new DevExpress.XtraEditors.SimpleButton();
        rgrpDisplayOption = new DevExpress.XtraEditors.RadioGroup();
        chkShowNotes = new DevExpress.XtraEditors.CheckEdit();
        btnSave = new DevExpress.XtraEditors.SimpleButton();
        btnGo = new DevExpress.XtraEditors.SimpleButton();
        LabelControl2 = new DevExpress.XtraEditors.LabelControl();
        LabelControl1 = new DevExpress.XtraEditors.LabelControl();
        btnCancel = new DevExpress.XtraEditors.SimpleButton();
        btnPrint = new DevExpress.XtraEditors.SimpleButton();
        btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
        dteTo = new DevExpress.XtraEditors.DateEdit();
        dteFrom = new DevExpress.XtraEditors.DateEdit();
        ((System.ComponentModel.ISupportInitialize)grdPayments).BeginInit();
        ((System.ComponentModel.ISupportInitialize)PaymentsBindingSource).BeginInit();
        ((System.ComponentModel.ISupportInitialize)PaymentsDataSet).BeginInit();
        ((System.ComponentModel.ISupportInitialize)gvPayments).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddClient).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddPractitionerList).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddPaymentMethod).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddLinkToPayment).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddLocation).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddBanked).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddBankedOn).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddBankedOn.CalendarTimeProperties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddInvoiceID).BeginInit();
        ((System.ComponentModel.ISupportInitialize)ddClientEntryTypeID).BeginInit();
        ((System.ComponentModel.ISupportInitialize)CurrencyTotal).BeginInit();
        ((System.ComponentModel.ISupportInitialize)BarAndDockingController1).BeginInit();
        ((System.ComponentModel.ISupportInitialize)SplitContainerControl1).BeginInit();
        SplitContainerControl1.SuspendLayout();
        ((System.ComponentModel.ISupportInitialize)chkFilter.Properties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)rgrpDisplayOption.Properties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)chkShowNotes.Properties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)dteTo.Properties.CalendarTimeProperties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)dteTo.Properties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)dteFrom.Properties.CalendarTimeProperties).BeginInit();
        ((System.ComponentModel.ISupportInitialize)dteFrom.Properties).BeginInit();
        SuspendLayout();
        // 
        // colPaidAmount
        // 
        colPaidAmount.AppearanceCell.Options.UseTextOptions = true;
        colPaidAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaidAmount.AppearanceHeader.Options.UseTextOptions = true;
        colPaidAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaidAmount.Caption = "Paid Amount";
        colPaidAmount.DisplayFormat.FormatString = "c2";
        colPaidAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
        colPaidAmount.FieldName = "GLAmount";
        colPaidAmount.Name = "colPaidAmount";
        colPaidAmount.OptionsColumn.AllowEdit = false;
        colPaidAmount.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GLAmount", "Total: {0:C2}")});
        colPaidAmount.Visible = true;
        colPaidAmount.VisibleIndex = 6;
        // 
        // grdPayments
        // 
        grdPayments.DataSource = PaymentsBindingSource;
        grdPayments.Dock = System.Windows.Forms.DockStyle.Fill;
        grdPayments.Location = new System.Drawing.Point(0, 0);
        grdPayments.MainView = gvPayments;
        grdPayments.Name = "grdPayments";
        grdPayments.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            ddBanked,
            ddPaymentMethod,
            ddLocation,
            ddBankedOn,
            ddClient,
            ddInvoiceID,
            ddClientEntryTypeID,
            ddPractitionerList,
            ddLinkToPayment});
        grdPayments.Size = new System.Drawing.Size(781, 359);
        grdPayments.TabIndex = 0;
        grdPayments.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            gvPayments});
        // 
        // PaymentsBindingSource
        // 
        PaymentsBindingSource.DataSource = PaymentsDataSet;
        PaymentsBindingSource.Position = 0;
        // 
        // PaymentsDataSet
        // 
        PaymentsDataSet.DataSetName = "PaymentsDataSet";
        // 
        // gvPayments
        // 
        gvPayments.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            colPaymentGUID,
            colClientGUID,
            colPaidAmount,
            colPaymentDate,
            colPaymentAcceptedBy,
            colPaymentTypeGUID,
            colPaymentNotes,
            colPaymentsInvoiceGUID,
            colPaymentID,
            colLocationID,
            colPaymentBanked,
            colPaymentBankedDate,
            colGLPractitionerID});
        gvPayments.CustomizationFormBounds = new System.Drawing.Rectangle(706, 434, 208, 323);
        gridFormatRule1.ApplyToRow = true;
        gridFormatRule1.Column = colPaidAmount;
        gridFormatRule1.Name = "Format0";
        formatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less;
        formatConditionRuleValue1.PredefinedName = "Red Fill, Red Text";
        formatConditionRuleValue1.Value1 = 0m;
        gridFormatRule1.Rule = formatConditionRuleValue1;
        gridFormatRule1.StopIfTrue = true;
        gvPayments.FormatRules.Add(gridFormatRule1);
        gvPayments.GridControl = grdPayments;
        gvPayments.GroupSummary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GLAmount", null, "Paid: {0:c2}")});
        gvPayments.Name = "gvPayments";
        gvPayments.OptionsLayout.LayoutVersion = "5.0.0.1";
        gvPayments.OptionsPrint.PrintPreview = true;
        gvPayments.OptionsView.EnableAppearanceEvenRow = true;
        gvPayments.OptionsView.EnableAppearanceOddRow = true;
        gvPayments.OptionsView.ShowFooter = true;
        gvPayments.PreviewFieldName = "GLTransactionNotes";
        gvPayments.LayoutUpgrade += gvPayments_LayoutUpgrade;
        gvPayments.CustomDrawCell += gvPayments_CustomDrawCell;
        gvPayments.CustomDrawEmptyForeground += gvPayments_CustomDrawEmptyForeground;
        gvPayments.ShowingEditor += gvPayments_ShowingEditor;
        // 
        // colPaymentGUID
        // 
        colPaymentGUID.Caption = "PaymentGUID";
        colPaymentGUID.FieldName = "GLGUID";
        colPaymentGUID.Name = "colPaymentGUID";
        // 
        // colClientGUID
        // 
        colClientGUID.Caption = "Client";
        colClientGUID.ColumnEdit = ddClient;
        colClientGUID.FieldName = "ClientGUID";
        colClientGUID.Name = "colClientGUID";
        colClientGUID.OptionsColumn.AllowEdit = false;
        colClientGUID.Visible = true;
        colClientGUID.VisibleIndex = 3;
        // 
        // ddClient
        // 
        ddClient.AutoHeight = false;
        ddClient.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        ddClient.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name6", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Name7"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Name8", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default)});
        ddClient.Name = "ddClient";
        ddClient.NullText = "";
        // 
        // colPaymentDate
        // 
        colPaymentDate.Caption = "Payment Date";
        colPaymentDate.FieldName = "GLTransactionDateTime";
        colPaymentDate.Name = "colPaymentDate";
        colPaymentDate.OptionsColumn.AllowEdit = false;
        colPaymentDate.Visible = true;
        colPaymentDate.VisibleIndex = 1;
        // 
        // colPaymentAcceptedBy
        // 
        colPaymentAcceptedBy.Caption = "Accepted By";
        colPaymentAcceptedBy.ColumnEdit = ddPractitionerList;
        colPaymentAcceptedBy.FieldName = "GLEntryCreatedBy";
        colPaymentAcceptedBy.Name = "colPaymentAcceptedBy";
        colPaymentAcceptedBy.OptionsColumn.AllowEdit = false;
        // 
        // ddPractitionerList
        // 
        ddPractitionerList.AutoHeight = false;
        ddPractitionerList.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        ddPractitionerList.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name17", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", 150, "Name18")});
        ddPractitionerList.Name = "ddPractitionerList";
        ddPractitionerList.NullText = "<N/A>";
        // 
        // colPaymentTypeGUID
        // 
        colPaymentTypeGUID.Caption = "Payment Method";
        colPaymentTypeGUID.ColumnEdit = ddPaymentMethod;
        colPaymentTypeGUID.FieldName = "GLPaymentTypeGUID";
        colPaymentTypeGUID.Name = "colPaymentTypeGUID";
        colPaymentTypeGUID.OptionsColumn.AllowEdit = false;
        colPaymentTypeGUID.Visible = true;
        colPaymentTypeGUID.VisibleIndex = 5;
        // 
        // ddPaymentMethod
        // 
        ddPaymentMethod.AutoHeight = false;
        ddPaymentMethod.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        ddPaymentMethod.Name = "ddPaymentMethod";
        ddPaymentMethod.NullText = "";
        // 
        // colPaymentNotes
        // 
        colPaymentNotes.Caption = "Notes";
        colPaymentNotes.FieldName = "GLTransactionNotes";
        colPaymentNotes.Name = "colPaymentNotes";
        // 
        // colPaymentsInvoiceGUID
        // 
        colPaymentsInvoiceGUID.AppearanceCell.Options.UseTextOptions = true;
        colPaymentsInvoiceGUID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaymentsInvoiceGUID.AppearanceHeader.Options.UseTextOptions = true;
        colPaymentsInvoiceGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaymentsInvoiceGUID.Caption = "*Invoice No";
        colPaymentsInvoiceGUID.FieldName = "InvoiceID";
        colPaymentsInvoiceGUID.Name = "colPaymentsInvoiceGUID";
        colPaymentsInvoiceGUID.OptionsColumn.AllowEdit = false;
        colPaymentsInvoiceGUID.Visible = true;
        colPaymentsInvoiceGUID.VisibleIndex = 2;
        // 
        // colPaymentID
        // 
        colPaymentID.AppearanceCell.Options.UseTextOptions = true;
        colPaymentID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaymentID.AppearanceHeader.Options.UseTextOptions = true;
        colPaymentID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaymentID.Caption = "Payment No";
        colPaymentID.ColumnEdit = ddLinkToPayment;
        colPaymentID.FieldName = "GLID";
        colPaymentID.Name = "colPaymentID";
        colPaymentID.Visible = true;
        colPaymentID.VisibleIndex = 0;
        // 
        // ddLinkToPayment
        // 
        ddLinkToPayment.AutoHeight = false;
        ddLinkToPayment.Name = "ddLinkToPayment";
        ddLinkToPayment.SingleClick = true;
        ddLinkToPayment.OpenLink += ddLinkToPayment_OpenLink;
        // 
        // colLocationID
        // 
        colLocationID.Caption = "Location";
        colLocationID.ColumnEdit = ddLocation;
        colLocationID.FieldName = "GLLocationID";
        colLocationID.Name = "colLocationID";
        colLocationID.OptionsColumn.AllowEdit = false;
        // 
        // ddLocation
        // 
        ddLocation.AutoHeight = false;
        ddLocation.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        ddLocation.Name = "ddLocation";
        ddLocation.NullText = "";
        // 
        // colPaymentBanked
        // 
        colPaymentBanked.AppearanceHeader.Options.UseTextOptions = true;
        colPaymentBanked.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        colPaymentBanked.Caption = "Banked";
        colPaymentBanked.ColumnEdit = ddBanked;
        colPaymentBanked.FieldName = "GLPaymentBanked";
        colPaymentBanked.Name = "colPaymentBanked";
        colPaymentBanked.Visible = true;
        colPaymentBanked.VisibleIndex = 7;
        // 
        // ddBanked
        // 
        ddBanked.AutoHeight = false;
        ddBanked.Caption = "Check";
        ddBanked.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText;
        ddBanked.Name = "ddBanked";
        ddBanked.CheckedChanged += ddBanked_CheckedChanged;
        // 
        // colPaymentBankedDate
        // 
        colPaymentBankedDate.Caption = "Banked On...";
        colPaymentBankedDate.ColumnEdit = ddBankedOn;
        colPaymentBankedDate.FieldName = "GLPaymentBankedDate";
        colPaymentBankedDate.Name = "colPaymentBankedDate";
        colPaymentBankedDate.Visible = true;
        colPaymentBankedDate.VisibleIndex = 8;
        // 
        // ddBankedOn
        // 
        ddBankedOn.AutoHeight = false;
        ddBankedOn.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        ddBankedOn.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
        ddBankedOn.Name = "ddBankedOn";
        ddBankedOn.NullDate = "<Not banked>";
        ddBankedOn.NullText = "<Not banked>";
        // 
        // colGLPractitionerID
        // 
        colGLPractitionerID.Caption = "Practitioner";
        colGLPractitionerID.ColumnEdit = ddPractitionerList;
        colGLPractitionerID.FieldName = "InvoicePractitionerID";
        colGLPractitionerID.Name = "colGLPractitionerID";
        colGLPractitionerID.OptionsColumn.AllowEdit = false;
        colGLPractitionerID.Visible = true;
        colGLPractitionerID.VisibleIndex = 4;
        // 
        // ddInvoiceID
        // 
        ddInvoiceID.AutoHeight = false;
        ddInvoiceID.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        ddInvoiceID.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("GLGuid", "InvoiceGuid"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("GLID", "Invoice No")});
        ddInvoiceID.DisplayMember = "InvoiceID";
        ddInvoiceID.Name = "ddInvoiceID";
        ddInvoiceID.NullText = "";
        ddInvoiceID.ValueMember = "InvoiceGUID";
        // 
        // ddClientEntryTypeID
        // 
        ddClientEntryTypeID.AutoHeight = false;
        ddClientEntryTypeID.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, true, false, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, "", null, null, false)});
        ddClientEntryTypeID.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Name2")});
        ddClientEntryTypeID.DisplayMember = "Value";
        ddClientEntryTypeID.Name = "ddClientEntryTypeID";
        ddClientEntryTypeID.NullText = "";
        ddClientEntryTypeID.ShowFooter = false;
        ddClientEntryTypeID.ShowHeader = false;
        ddClientEntryTypeID.ValueMember = "ID";
        // 
        // CurrencyTotal
        // 
        CurrencyTotal.AutoHeight = false;
        CurrencyTotal.DisplayFormat.FormatString = "c";
        CurrencyTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
        CurrencyTotal.Name = "CurrencyTotal";
        // 
        // BarAndDockingController1
        // 
        BarAndDockingController1.PropertiesBar.AllowLinkLighting = false;
        BarAndDockingController1.PropertiesBar.DefaultGlyphSize = new System.Drawing.Size(16, 16);
        BarAndDockingController1.PropertiesBar.DefaultLargeGlyphSize = new System.Drawing.Size(32, 32);
        // 
        // SplitContainerControl1
        // 
        SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill;
        SplitContainerControl1.Horizontal = false;
        SplitContainerControl1.Location = new System.Drawing.Point(0, 0);
        SplitContainerControl1.Name = "SplitContainerControl1";
        SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Left;
        SplitContainerControl1.Panel1.Controls.Add(chkFilter);
        SplitContainerControl1.Panel1.Controls.Add(LabelControl3);
        SplitContainerControl1.Panel1.Controls.Add(btnExcel);
        SplitContainerControl1.Panel1.Controls.Add(rgrpDisplayOption);
        SplitContainerControl1.Panel1.Controls.Add(chkShowNotes);
        SplitContainerControl1.Panel1.Controls.Add(btnSave);
        SplitContainerControl1.Panel1.Controls.Add(btnGo);
        SplitContainerControl1.Panel1.Controls.Add(LabelControl2);
        SplitContainerControl1.Panel1.Controls.Add(LabelControl1);
        SplitContainerControl1.Panel1.Controls.Add(btnCancel);
        SplitContainerControl1.Panel1.Controls.Add(btnPrint);
        SplitContainerControl1.Panel1.Controls.Add(btnPrintPreview);
        SplitContainerControl1.Panel1.Controls.Add(dteTo);
        SplitContainerControl1.Panel1.Controls.Add(dteFrom);
        SplitContainerControl1.Panel1.MinSize = 95;
        SplitContainerControl1.Panel1.ShowCaption = true;
        SplitContainerControl1.Panel1.Text = "Payments Report";
        SplitContainerControl1.Panel2.Controls.Add(grdPayments);
        SplitContainerControl1.Panel2.Text = "Panel2";
        SplitContainerControl1.Size = new System.Drawing.Size(781, 466);
        SplitContainerControl1.SplitterPosition = 95;
        SplitContainerControl1.TabIndex = 1;
        SplitContainerControl1.Text = "SplitContainerControl1";
        // 
        // chkFilter
        // 
        chkFilter.Anchor = System.Windows.Forms.AnchorStyles.Right;
        chkFilter.Location = new System.Drawing.Point(623, 73);
        chkFilter.Name = "chkFilter";
        chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
        chkFilter.Size = new System.Drawing.Size(155, 19);
        chkFilter.TabIndex = 14;
        chkFilter.CheckedChanged += chkFilter_CheckedChanged;
        // 
        // LabelControl3
        // 
        LabelControl3.Location = new System.Drawing.Point(3, 75);
        LabelControl3.Name = "LabelControl3";
        LabelControl3.Size = new System.Drawing.Size(473, 13);
        LabelControl3.TabIndex = 13;
        LabelControl3.Text = "*A value of 'Multiple' in the Invoice ID field indicates that the Payment referenced Multiple Invoices";
        // 
        // btnExcel
        // 
        btnExcel.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
        btnExcel.Image = My.Resources.Resources.excel16;
        btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
        btnExcel.Location = new System.Drawing.Point(497, 4);
        btnExcel.Name = "btnExcel";
        btnExcel.Size = new System.Drawing.Size(75, 23);
        btnExcel.TabIndex = 12;
        btnExcel.Click += btnExcel_Click;
        // 
        // rgrpDisplayOption
        // 
        rgrpDisplayOption.EditValue = 0;
        rgrpDisplayOption.Location = new System.Drawing.Point(1, 4);
        rgrpDisplayOption.Name = "rgrpDisplayOption";
        rgrpDisplayOption.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Not Banked"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Banked")});
        rgrpDisplayOption.Size = new System.Drawing.Size(100, 65);
        rgrpDisplayOption.TabIndex = 11;
        // 
        // chkShowNotes
        // 
        chkShowNotes.Location = new System.Drawing.Point(320, 36);
        chkShowNotes.Name = "chkShowNotes";
        chkShowNotes.Properties.Caption = "Show Notes";
        chkShowNotes.Size = new System.Drawing.Size(99, 19);
        chkShowNotes.TabIndex = 10;
        chkShowNotes.CheckedChanged += chkShowNotes_CheckedChanged;
        // 
        // btnSave
        // 
        btnSave.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
        btnSave.Image = My.Resources.Resources.diskette_16;
        btnSave.Location = new System.Drawing.Point(578, 42);
        btnSave.Name = "btnSave";
        btnSave.Size = new System.Drawing.Size(114, 23);
        btnSave.TabIndex = 7;
        btnSave.Text = "Save";
        btnSave.Click += btnSave_Click;
        // 
        // btnGo
        // 
        btnGo.Image = My.Resources.Resources.next_16;
        btnGo.Location = new System.Drawing.Point(322, 4);
        btnGo.Name = "btnGo";
        btnGo.Size = new System.Drawing.Size(82, 23);
        btnGo.TabIndex = 6;
        btnGo.Text = "Go";
        btnGo.Click += btnGo_Click;
        // 
        // LabelControl2
        // 
        LabelControl2.Location = new System.Drawing.Point(123, 39);
        LabelControl2.Name = "LabelControl2";
        LabelControl2.Size = new System.Drawing.Size(24, 13);
        LabelControl2.TabIndex = 5;
        LabelControl2.Text = "To...";
        // 
        // LabelControl1
        // 
        LabelControl1.Location = new System.Drawing.Point(123, 9);
        LabelControl1.Name = "LabelControl1";
        LabelControl1.Size = new System.Drawing.Size(36, 13);
        LabelControl1.TabIndex = 5;
        LabelControl1.Text = "From...";
        // 
        // btnCancel
        // 
        btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
        btnCancel.Image = My.Resources.Resources.close_16;
        btnCancel.Location = new System.Drawing.Point(698, 42);
        btnCancel.Name = "btnCancel";
        btnCancel.Size = new System.Drawing.Size(75, 23);
        btnCancel.TabIndex = 4;
        btnCancel.Text = "Close";
        btnCancel.ToolTip = "Close without saving changes";
        btnCancel.Click += btnClose_Click;
        // 
        // btnPrint
        // 
        btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
        btnPrint.Image = My.Resources.Resources.printer_16;
        btnPrint.Location = new System.Drawing.Point(698, 4);
        btnPrint.Name = "btnPrint";
        btnPrint.Size = new System.Drawing.Size(75, 23);
        btnPrint.TabIndex = 3;
        btnPrint.Text = "Print";
        btnPrint.Click += btnPrint_Click;
        // 
        // btnPrintPreview
        // 
        btnPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
        btnPrintPreview.Image = My.Resources.Resources.preview_16;
        btnPrintPreview.Location = new System.Drawing.Point(578, 4);
        btnPrintPreview.Name = "btnPrintPreview";
        btnPrintPreview.Size = new System.Drawing.Size(114, 23);
        btnPrintPreview.TabIndex = 2;
        btnPrintPreview.Text = "Preview";
        btnPrintPreview.Click += btnPrintPreview_Click;
        // 
        // dteTo
        // 
        dteTo.EditValue = null;
        dteTo.Location = new System.Drawing.Point(195, 36);
        dteTo.Name = "dteTo";
        dteTo.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
        dteTo.Size = new System.Drawing.Size(121, 20);
        dteTo.TabIndex = 1;
        // 
        // dteFrom
        // 
        dteFrom.EditValue = null;
        dteFrom.Location = new System.Drawing.Point(195, 6);
        dteFrom.Name = "dteFrom";
        dteFrom.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
        dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
        dteFrom.Size = new System.Drawing.Size(121, 20);
        dteFrom.TabIndex = 1;
        // 
        // BankingReport
        // 
        ClientSize = new System.Drawing.Size(781, 466);
        Controls.Add(SplitContainerControl1);
        Name = "BankingReport";
        Text = "Banking Report";
        ((System.ComponentModel.ISupportInitialize)grdPayments).EndInit();
        ((System.ComponentModel.ISupportInitialize)PaymentsBindingSource).EndInit();
        ((System.ComponentModel.ISupportInitialize)PaymentsDataSet).EndInit();
        ((System.ComponentModel.ISupportInitialize)gvPayments).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddClient).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddPractitionerList).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddPaymentMethod).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddLinkToPayment).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddLocation).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddBanked).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddBankedOn.CalendarTimeProperties).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddBankedOn).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddInvoiceID).EndInit();
        ((System.ComponentModel.ISupportInitialize)ddClientEntryTypeID).EndInit();
        ((System.ComponentModel.ISupportInitialize)CurrencyTotal).EndInit();
        ((System.ComponentModel.ISupportInitialize)BarAndDockingController1).EndInit();
        ((System.ComponentModel.ISupportInitialize)SplitContainerControl1).EndInit();
        SplitContainerControl1.ResumeLayout(false);
        ((System.ComponentModel.ISupportInitialize)chkFilter.Properties).EndInit();
        ((System.ComponentModel.ISupportInitialize)rgrpDisplayOption.Properties).EndInit();
        ((System.ComponentModel.ISupportInitialize)chkShowNotes.Properties).EndInit();
        ((System.ComponentModel.ISupportInitialize)dteTo.Properties.CalendarTimeProperties).EndInit();
        ((System.ComponentModel.ISupportInitialize)dteTo.Properties).EndInit();
        ((System.ComponentModel.ISupportInitialize)dteFrom.Properties.CalendarTimeProperties).EndInit();
        ((System.ComponentModel.ISupportInitialize)dteFrom.Properties).EndInit();
        ResumeLayout(false);
    }

    internal DevExpress.XtraGrid.GridControl grdPayments;
    internal DevExpress.XtraGrid.Views.Grid.GridView gvPayments;
    internal DevExpress.XtraBars.BarAndDockingController BarAndDockingController1;
    internal DevExpress.XtraEditors.SplitContainerControl SplitContainerControl1;
    internal DevExpress.XtraEditors.DateEdit dteTo;
    internal DevExpress.XtraEditors.DateEdit dteFrom;
    internal DevExpress.XtraEditors.SimpleButton btnPrint;
    internal DevExpress.XtraEditors.SimpleButton btnPrintPreview;
    internal DevExpress.XtraEditors.SimpleButton btnCancel;
    internal DevExpress.XtraEditors.SimpleButton btnGo;
    internal DevExpress.XtraEditors.LabelControl LabelControl2;
    internal DevExpress.XtraEditors.LabelControl LabelControl1;
    internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit CurrencyTotal;
    internal System.Windows.Forms.BindingSource PaymentsBindingSource;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentGUID;
    internal DevExpress.XtraGrid.Columns.GridColumn colClientGUID;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaidAmount;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentDate;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentAcceptedBy;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentTypeGUID;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentNotes;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentsInvoiceGUID;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentID;
    internal DevExpress.XtraGrid.Columns.GridColumn colLocationID;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentBanked;
    internal DevExpress.XtraGrid.Columns.GridColumn colPaymentBankedDate;
    internal DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit ddBanked;
    internal DevExpress.XtraEditors.SimpleButton btnSave;
    internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPaymentMethod;
    internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddLocation;
    internal DevExpress.XtraEditors.Repository.RepositoryItemDateEdit ddBankedOn;
    internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClient;
    internal DevExpress.XtraEditors.CheckEdit chkShowNotes;
    internal DevExpress.XtraEditors.RadioGroup rgrpDisplayOption;
    internal DevExpress.XtraEditors.SimpleButton btnExcel;
    internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddInvoiceID;
    internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClientEntryTypeID;
    internal DevExpress.XtraGrid.Columns.GridColumn colGLPractitionerID;
    internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPractitionerList;
    internal DevExpress.XtraEditors.LabelControl LabelControl3;
    private System.Data.DataSet PaymentsDataSet;
    internal DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddLinkToPayment;
    internal DevExpress.XtraEditors.CheckEdit chkFilter;
}
