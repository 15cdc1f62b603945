using Microsoft.VisualBasic;
using DevExpress.XtraGrid.Columns;
using System;
using System.Windows.Forms;
namespace vellaLix.UI
{
    public partial class PaymentView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IPaymentView
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(PaymentView));
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            this.ChequeNoTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.PaymentsBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.PaymentRecordViewLayout = new DevExpress.XtraLayout.LayoutControl();
            this.btnPrint = new DevExpress.XtraEditors.DropDownButton();
            this.txtHistory = new DevExpress.XtraEditors.MemoEdit();
            this.RefundsPopupContainer = new DevExpress.XtraEditors.PopupContainerControl();
            this.grdRefunds = new DevExpress.XtraGrid.GridControl();
            this.gvRefunds = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colRefGLGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colRefGLID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.RefGLIDHyperLinkEdit = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            this.colRefAmount = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnRefund = new DevExpress.XtraEditors.SimpleButton();
            this.ddLocation = new DevExpress.XtraEditors.LookUpEdit();
            this.lblBalanceMessage = new DevExpress.XtraEditors.LabelControl();
            this.TotalAmountAssignedTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.btnAddInvoice = new DevExpress.XtraEditors.SimpleButton();
            this.grdPayInvoices = new DevExpress.XtraGrid.GridControl();
            this.gvPayInvoices = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colInvoiceGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colInvoiceNo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.InvoiceNoHyperLinkEdit = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            this.colInvoiceDate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colOutstanding = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPaid = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repositoryCurrencyEdit = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.colRemove = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnRemoveInvoice = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.colInvoiceAmount = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colInvoiceGSTAmount = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPaidGST = new DevExpress.XtraGrid.Columns.GridColumn();
            this.RepositoryItemHyperLinkEditRemove = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            this.btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
            this.PaymentIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.PaymentNotesMemoEdit = new DevExpress.XtraEditors.MemoEdit();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnSave = new DevExpress.XtraEditors.SimpleButton();
            this.PaymentAmountTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.PaymentDateDateEdit = new DevExpress.XtraEditors.DateEdit();
            this.PaymentAcceptedByLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.PaymentTypeGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.AccountCreditAmountTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.txtRefundsTotal = new DevExpress.XtraEditors.PopupContainerEdit();
            this.LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem25 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.SplitterItem1 = new DevExpress.XtraLayout.SplitterItem();
            this.LayoutControlItem20 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lblBalanceMessageLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem7 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem21 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem22 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem19 = new DevExpress.XtraLayout.LayoutControlItem();
            this.DxErrorProvider1 = new DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)this.ChequeNoTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentsBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentRecordViewLayout).BeginInit();
            this.PaymentRecordViewLayout.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.txtHistory.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RefundsPopupContainer).BeginInit();
            this.RefundsPopupContainer.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.grdRefunds).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvRefunds).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RefGLIDHyperLinkEdit).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.TotalAmountAssignedTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.grdPayInvoices).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvPayInvoices).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.InvoiceNoHyperLinkEdit).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repositoryCurrencyEdit).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.btnRemoveInvoice).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemHyperLinkEditRemove).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentNotesMemoEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentAmountTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentDateDateEdit.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentDateDateEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentAcceptedByLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentTypeGUIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.AccountCreditAmountTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtRefundsTotal.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem25).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem20).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblBalanceMessageLayoutControlItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem21).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem22).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem19).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.DxErrorProvider1).BeginInit();
            this.SuspendLayout();
            //ChequeNoTextEdit
            this.ChequeNoTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "ChequeNumber", true));
            this.ChequeNoTextEdit.Enabled = false;
            this.ChequeNoTextEdit.Location = new System.Drawing.Point(410, 62);
            this.ChequeNoTextEdit.Name = "ChequeNoTextEdit";
            this.ChequeNoTextEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.ChequeNoTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.ChequeNoTextEdit.Size = new System.Drawing.Size(221, 20);
            this.ChequeNoTextEdit.StyleController = this.PaymentRecordViewLayout;
            this.ChequeNoTextEdit.TabIndex = 2;
            //PaymentRecordViewLayout
            this.PaymentRecordViewLayout.Controls.Add(this.btnPrint);
            this.PaymentRecordViewLayout.Controls.Add(this.txtHistory);
            this.PaymentRecordViewLayout.Controls.Add(this.RefundsPopupContainer);
            this.PaymentRecordViewLayout.Controls.Add(this.btnRefund);
            this.PaymentRecordViewLayout.Controls.Add(this.ddLocation);
            this.PaymentRecordViewLayout.Controls.Add(this.lblBalanceMessage);
            this.PaymentRecordViewLayout.Controls.Add(this.TotalAmountAssignedTextEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.btnAddInvoice);
            this.PaymentRecordViewLayout.Controls.Add(this.grdPayInvoices);
            this.PaymentRecordViewLayout.Controls.Add(this.ChequeNoTextEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.btnPrintPreview);
            this.PaymentRecordViewLayout.Controls.Add(this.PaymentIDTextEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.PaymentNotesMemoEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.btnClose);
            this.PaymentRecordViewLayout.Controls.Add(this.btnSave);
            this.PaymentRecordViewLayout.Controls.Add(this.PaymentAmountTextEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.PaymentDateDateEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.PaymentAcceptedByLookUpEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.PaymentTypeGUIDLookUpEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.AccountCreditAmountTextEdit);
            this.PaymentRecordViewLayout.Controls.Add(this.txtRefundsTotal);
            this.PaymentRecordViewLayout.Dock = System.Windows.Forms.DockStyle.Fill;
            this.PaymentRecordViewLayout.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem15,
            this.LayoutControlItem2,
            this.LayoutControlItem3,
            this.LayoutControlItem5});
            this.PaymentRecordViewLayout.Location = new System.Drawing.Point(0, 0);
            this.PaymentRecordViewLayout.Name = "PaymentRecordViewLayout";
            this.PaymentRecordViewLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(892, 245, 483, 402);
            this.PaymentRecordViewLayout.OptionsView.DrawAdornerLayer = DevExpress.Utils.DefaultBoolean.True;
            this.PaymentRecordViewLayout.OptionsView.HighlightDisabledItem = true;
            this.PaymentRecordViewLayout.OptionsView.HighlightFocusedItem = true;
            this.PaymentRecordViewLayout.Root = this.LayoutControlGroup1;
            this.PaymentRecordViewLayout.Size = new System.Drawing.Size(643, 542);
            this.PaymentRecordViewLayout.TabIndex = 89;
            //btnPrint
            this.btnPrint.Location = new System.Drawing.Point(12, 508);
            this.btnPrint.Name = "btnPrint";
            this.btnPrint.Size = new System.Drawing.Size(109, 22);
            this.btnPrint.StyleController = this.PaymentRecordViewLayout;
            this.btnPrint.TabIndex = 75;
            this.btnPrint.Text = "Print";
            //txtHistory
            this.txtHistory.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLHistory", true));
            this.txtHistory.Location = new System.Drawing.Point(438, 414);
            this.txtHistory.Name = "txtHistory";
            this.txtHistory.Properties.ReadOnly = true;
            this.txtHistory.Size = new System.Drawing.Size(183, 47);
            this.txtHistory.StyleController = this.PaymentRecordViewLayout;
            this.txtHistory.TabIndex = 74;
            //RefundsPopupContainer
            this.RefundsPopupContainer.Controls.Add(this.grdRefunds);
            this.RefundsPopupContainer.Location = new System.Drawing.Point(238, 4);
            this.RefundsPopupContainer.Name = "RefundsPopupContainer";
            this.RefundsPopupContainer.Size = new System.Drawing.Size(230, 122);
            this.RefundsPopupContainer.TabIndex = 73;
            //grdRefunds
            this.grdRefunds.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdRefunds.Location = new System.Drawing.Point(0, 0);
            this.grdRefunds.MainView = this.gvRefunds;
            this.grdRefunds.Name = "grdRefunds";
            this.grdRefunds.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RefGLIDHyperLinkEdit});
            this.grdRefunds.Size = new System.Drawing.Size(230, 122);
            this.grdRefunds.TabIndex = 0;
            this.grdRefunds.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvRefunds});
            //gvRefunds
            this.gvRefunds.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colRefGLGUID,
            this.colRefGLID,
            this.colRefAmount});
            this.gvRefunds.GridControl = this.grdRefunds;
            this.gvRefunds.Name = "gvRefunds";
            this.gvRefunds.OptionsView.ShowGroupPanel = false;
            //colRefGLGUID
            this.colRefGLGUID.Caption = "GLGUID";
            this.colRefGLGUID.FieldName = "GLGUID";
            this.colRefGLGUID.Name = "colRefGLGUID";
            //colRefGLID
            this.colRefGLID.AppearanceCell.Options.UseTextOptions = true;
            this.colRefGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colRefGLID.AppearanceHeader.Options.UseTextOptions = true;
            this.colRefGLID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colRefGLID.Caption = "ID";
            this.colRefGLID.ColumnEdit = this.RefGLIDHyperLinkEdit;
            this.colRefGLID.FieldName = "GLID";
            this.colRefGLID.Name = "colRefGLID";
            this.colRefGLID.Visible = true;
            this.colRefGLID.VisibleIndex = 0;
            //RefGLIDHyperLinkEdit
            this.RefGLIDHyperLinkEdit.AutoHeight = false;
            this.RefGLIDHyperLinkEdit.Name = "RefGLIDHyperLinkEdit";
            this.RefGLIDHyperLinkEdit.SingleClick = true;
            //colRefAmount
            this.colRefAmount.AppearanceCell.Options.UseTextOptions = true;
            this.colRefAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colRefAmount.AppearanceHeader.Options.UseTextOptions = true;
            this.colRefAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colRefAmount.Caption = "Amount";
            this.colRefAmount.DisplayFormat.FormatString = "c2";
            this.colRefAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colRefAmount.FieldName = "GLAmount";
            this.colRefAmount.Name = "colRefAmount";
            this.colRefAmount.Visible = true;
            this.colRefAmount.VisibleIndex = 1;
            //btnRefund
            this.btnRefund.Location = new System.Drawing.Point(294, 508);
            this.btnRefund.Name = "btnRefund";
            this.btnRefund.Size = new System.Drawing.Size(89, 22);
            this.btnRefund.StyleController = this.PaymentRecordViewLayout;
            this.btnRefund.TabIndex = 71;
            this.btnRefund.Text = "Refund...";
            //ddLocation
            this.ddLocation.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLLocationID", true));
            this.ddLocation.Location = new System.Drawing.Point(289, 386);
            this.ddLocation.Name = "ddLocation";
            this.ddLocation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddLocation.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Name2", 150, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.ddLocation.Properties.NullText = "";
            this.ddLocation.Properties.ShowFooter = false;
            this.ddLocation.Properties.SortColumnIndex = 1;
            this.ddLocation.Size = new System.Drawing.Size(135, 20);
            this.ddLocation.StyleController = this.PaymentRecordViewLayout;
            this.ddLocation.TabIndex = 69;
            //lblBalanceMessage
            this.lblBalanceMessage.Appearance.BackColor = System.Drawing.Color.Red;
            this.lblBalanceMessage.Appearance.BorderColor = System.Drawing.Color.Black;
            this.lblBalanceMessage.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblBalanceMessage.Appearance.ForeColor = System.Drawing.Color.White;
            this.lblBalanceMessage.Appearance.Options.UseBackColor = true;
            this.lblBalanceMessage.Appearance.Options.UseBorderColor = true;
            this.lblBalanceMessage.Appearance.Options.UseFont = true;
            this.lblBalanceMessage.Appearance.Options.UseForeColor = true;
            this.lblBalanceMessage.Appearance.Options.UseTextOptions = true;
            this.lblBalanceMessage.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.lblBalanceMessage.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblBalanceMessage.Location = new System.Drawing.Point(12, 475);
            this.lblBalanceMessage.Name = "lblBalanceMessage";
            this.lblBalanceMessage.Size = new System.Drawing.Size(619, 29);
            this.lblBalanceMessage.StyleController = this.PaymentRecordViewLayout;
            this.lblBalanceMessage.TabIndex = 68;
            this.lblBalanceMessage.Text = "Invoices + Credit + Refunds must equal Payment Amount";
            //TotalAmountAssignedTextEdit
            this.TotalAmountAssignedTextEdit.EditValue = new decimal(new int[] {
            0,
            0,
            0,
            131072});
            this.TotalAmountAssignedTextEdit.Location = new System.Drawing.Point(473, 360);
            this.TotalAmountAssignedTextEdit.Name = "TotalAmountAssignedTextEdit";
            this.TotalAmountAssignedTextEdit.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.TotalAmountAssignedTextEdit.Properties.Appearance.Options.UseFont = true;
            this.TotalAmountAssignedTextEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.TotalAmountAssignedTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.TotalAmountAssignedTextEdit.Properties.DisplayFormat.FormatString = "c";
            this.TotalAmountAssignedTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.TotalAmountAssignedTextEdit.Properties.EditFormat.FormatString = "c";
            this.TotalAmountAssignedTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.TotalAmountAssignedTextEdit.Properties.Mask.EditMask = "\\$(\\d{1,3}(\\,\\d{3})*|(\\d+))(\\.\\d{2})";
            this.TotalAmountAssignedTextEdit.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.TotalAmountAssignedTextEdit.Properties.ReadOnly = true;
            this.TotalAmountAssignedTextEdit.Size = new System.Drawing.Size(158, 22);
            this.TotalAmountAssignedTextEdit.StyleController = this.PaymentRecordViewLayout;
            this.TotalAmountAssignedTextEdit.TabIndex = 67;
            //btnAddInvoice
            this.btnAddInvoice.Image = global::vellaLix.UI.My.Resources.Resources.add_16;
            this.btnAddInvoice.Location = new System.Drawing.Point(162, 508);
            this.btnAddInvoice.Name = "btnAddInvoice";
            this.btnAddInvoice.Size = new System.Drawing.Size(128, 22);
            this.btnAddInvoice.StyleController = this.PaymentRecordViewLayout;
            this.btnAddInvoice.TabIndex = 3;
            this.btnAddInvoice.Text = "Add Invoice...";
            //grdPayInvoices
            this.grdPayInvoices.Location = new System.Drawing.Point(12, 120);
            this.grdPayInvoices.MainView = this.gvPayInvoices;
            this.grdPayInvoices.Name = "grdPayInvoices";
            this.grdPayInvoices.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RepositoryItemHyperLinkEditRemove,
            this.btnRemoveInvoice,
            this.repositoryCurrencyEdit,
            this.InvoiceNoHyperLinkEdit});
            this.grdPayInvoices.Size = new System.Drawing.Size(619, 173);
            this.grdPayInvoices.TabIndex = 4;
            this.grdPayInvoices.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvPayInvoices});
            //gvPayInvoices
            this.gvPayInvoices.Appearance.FooterPanel.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.gvPayInvoices.Appearance.FooterPanel.Options.UseFont = true;
            this.gvPayInvoices.Appearance.FooterPanel.Options.UseTextOptions = true;
            this.gvPayInvoices.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far;
            this.gvPayInvoices.Appearance.ViewCaption.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.gvPayInvoices.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red;
            this.gvPayInvoices.Appearance.ViewCaption.Options.UseFont = true;
            this.gvPayInvoices.Appearance.ViewCaption.Options.UseForeColor = true;
            this.gvPayInvoices.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colInvoiceGUID,
            this.colInvoiceNo,
            this.colInvoiceDate,
            this.colOutstanding,
            this.colPaid,
            this.colRemove,
            this.colInvoiceAmount,
            this.colInvoiceGSTAmount,
            this.colPaidGST});
            this.gvPayInvoices.GridControl = this.grdPayInvoices;
            this.gvPayInvoices.Name = "gvPayInvoices";
            this.gvPayInvoices.OptionsCustomization.AllowColumnMoving = false;
            this.gvPayInvoices.OptionsCustomization.AllowFilter = false;
            this.gvPayInvoices.OptionsCustomization.AllowGroup = false;
            this.gvPayInvoices.OptionsMenu.EnableColumnMenu = false;
            this.gvPayInvoices.OptionsMenu.EnableFooterMenu = false;
            this.gvPayInvoices.OptionsMenu.EnableGroupPanelMenu = false;
            this.gvPayInvoices.OptionsView.EnableAppearanceEvenRow = true;
            this.gvPayInvoices.OptionsView.EnableAppearanceOddRow = true;
            this.gvPayInvoices.OptionsView.ShowFooter = true;
            this.gvPayInvoices.OptionsView.ShowGroupPanel = false;
            this.gvPayInvoices.ViewCaption = "Read Only";
            //colInvoiceGUID
            this.colInvoiceGUID.Caption = "GridColumn4";
            this.colInvoiceGUID.FieldName = "InvoiceGUID";
            this.colInvoiceGUID.Name = "colInvoiceGUID";
            this.colInvoiceGUID.OptionsColumn.AllowEdit = false;
            //colInvoiceNo
            this.colInvoiceNo.AppearanceCell.Options.UseTextOptions = true;
            this.colInvoiceNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colInvoiceNo.AppearanceHeader.Options.UseTextOptions = true;
            this.colInvoiceNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colInvoiceNo.Caption = "Inv. No.";
            this.colInvoiceNo.ColumnEdit = this.InvoiceNoHyperLinkEdit;
            this.colInvoiceNo.FieldName = "InvoiceID";
            this.colInvoiceNo.Name = "colInvoiceNo";
            this.colInvoiceNo.Visible = true;
            this.colInvoiceNo.VisibleIndex = 0;
            this.colInvoiceNo.Width = 70;
            //InvoiceNoHyperLinkEdit
            this.InvoiceNoHyperLinkEdit.AutoHeight = false;
            this.InvoiceNoHyperLinkEdit.Name = "InvoiceNoHyperLinkEdit";
            this.InvoiceNoHyperLinkEdit.SingleClick = true;
            //colInvoiceDate
            this.colInvoiceDate.AppearanceCell.Options.UseTextOptions = true;
            this.colInvoiceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colInvoiceDate.AppearanceHeader.Options.UseTextOptions = true;
            this.colInvoiceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colInvoiceDate.Caption = "Date";
            this.colInvoiceDate.FieldName = "InvoiceDate";
            this.colInvoiceDate.Name = "colInvoiceDate";
            this.colInvoiceDate.OptionsColumn.AllowEdit = false;
            this.colInvoiceDate.Visible = true;
            this.colInvoiceDate.VisibleIndex = 1;
            this.colInvoiceDate.Width = 84;
            //colOutstanding
            this.colOutstanding.AppearanceCell.Options.UseTextOptions = true;
            this.colOutstanding.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colOutstanding.AppearanceHeader.Options.UseTextOptions = true;
            this.colOutstanding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colOutstanding.Caption = "Outstanding Balance";
            this.colOutstanding.DisplayFormat.FormatString = "c";
            this.colOutstanding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colOutstanding.FieldName = "OutstandingBalance";
            this.colOutstanding.Name = "colOutstanding";
            this.colOutstanding.OptionsColumn.AllowEdit = false;
            this.colOutstanding.Visible = true;
            this.colOutstanding.VisibleIndex = 4;
            this.colOutstanding.Width = 137;
            //colPaid
            this.colPaid.AppearanceCell.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.colPaid.AppearanceCell.Options.UseFont = true;
            this.colPaid.AppearanceCell.Options.UseTextOptions = true;
            this.colPaid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colPaid.AppearanceHeader.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.colPaid.AppearanceHeader.Options.UseFont = true;
            this.colPaid.AppearanceHeader.Options.UseTextOptions = true;
            this.colPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colPaid.Caption = "Paid";
            this.colPaid.ColumnEdit = this.repositoryCurrencyEdit;
            this.colPaid.FieldName = "PaidAmount";
            this.colPaid.Name = "colPaid";
            this.colPaid.OptionsColumn.AllowEdit = false;
            this.colPaid.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PaidAmount", "Invoices:  {0:c}")});
            this.colPaid.Visible = true;
            this.colPaid.VisibleIndex = 5;
            this.colPaid.Width = 141;
            //repositoryCurrencyEdit
            this.repositoryCurrencyEdit.AutoHeight = false;
            this.repositoryCurrencyEdit.DisplayFormat.FormatString = "c";
            this.repositoryCurrencyEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.repositoryCurrencyEdit.EditFormat.FormatString = "c";
            this.repositoryCurrencyEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.repositoryCurrencyEdit.Mask.EditMask = "c";
            this.repositoryCurrencyEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.repositoryCurrencyEdit.Name = "repositoryCurrencyEdit";
            //colRemove
            this.colRemove.AppearanceHeader.Options.UseTextOptions = true;
            this.colRemove.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colRemove.Caption = "Remove";
            this.colRemove.ColumnEdit = this.btnRemoveInvoice;
            this.colRemove.Name = "colRemove";
            this.colRemove.OptionsColumn.AllowEdit = false;
            this.colRemove.Visible = true;
            this.colRemove.VisibleIndex = 7;
            //btnRemoveInvoice
            this.btnRemoveInvoice.AutoHeight = false;
            this.btnRemoveInvoice.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)});
            this.btnRemoveInvoice.Name = "btnRemoveInvoice";
            this.btnRemoveInvoice.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            //colInvoiceAmount
            this.colInvoiceAmount.AppearanceCell.Options.UseTextOptions = true;
            this.colInvoiceAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colInvoiceAmount.AppearanceHeader.Options.UseTextOptions = true;
            this.colInvoiceAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colInvoiceAmount.Caption = "Inv. Amount";
            this.colInvoiceAmount.DisplayFormat.FormatString = "c";
            this.colInvoiceAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colInvoiceAmount.FieldName = "InvoiceAmount";
            this.colInvoiceAmount.Name = "colInvoiceAmount";
            this.colInvoiceAmount.OptionsColumn.AllowEdit = false;
            this.colInvoiceAmount.Visible = true;
            this.colInvoiceAmount.VisibleIndex = 2;
            this.colInvoiceAmount.Width = 74;
            //colInvoiceGSTAmount
            this.colInvoiceGSTAmount.Caption = "Inv. GST";
            this.colInvoiceGSTAmount.DisplayFormat.FormatString = "c";
            this.colInvoiceGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colInvoiceGSTAmount.FieldName = "InvoiceGSTAmount";
            this.colInvoiceGSTAmount.Name = "colInvoiceGSTAmount";
            this.colInvoiceGSTAmount.OptionsColumn.AllowEdit = false;
            this.colInvoiceGSTAmount.Visible = true;
            this.colInvoiceGSTAmount.VisibleIndex = 3;
            //colPaidGST
            this.colPaidGST.Caption = "GST Paid";
            this.colPaidGST.DisplayFormat.FormatString = "c";
            this.colPaidGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colPaidGST.FieldName = "PaidGSTAmount";
            this.colPaidGST.Name = "colPaidGST";
            this.colPaidGST.OptionsColumn.AllowEdit = false;
            this.colPaidGST.Visible = true;
            this.colPaidGST.VisibleIndex = 6;
            //RepositoryItemHyperLinkEditRemove
            this.RepositoryItemHyperLinkEditRemove.AutoHeight = false;
            this.RepositoryItemHyperLinkEditRemove.Caption = "Remove";
            this.RepositoryItemHyperLinkEditRemove.Name = "RepositoryItemHyperLinkEditRemove";
            //btnPrintPreview
            this.btnPrintPreview.Image = global::vellaLix.UI.My.Resources.Resources.preview_16;
            this.btnPrintPreview.Location = new System.Drawing.Point(12, 12);
            this.btnPrintPreview.Name = "btnPrintPreview";
            this.btnPrintPreview.Size = new System.Drawing.Size(153, 22);
            this.btnPrintPreview.StyleController = this.PaymentRecordViewLayout;
            this.btnPrintPreview.TabIndex = 11;
            this.btnPrintPreview.Text = "P&review...";
            this.btnPrintPreview.ToolTip = "Print Preview";
            //PaymentIDTextEdit
            this.PaymentIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLID", true));
            this.PaymentIDTextEdit.Enabled = false;
            this.PaymentIDTextEdit.Location = new System.Drawing.Point(111, 12);
            this.PaymentIDTextEdit.Name = "PaymentIDTextEdit";
            this.PaymentIDTextEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.PaymentIDTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.PaymentIDTextEdit.Size = new System.Drawing.Size(62, 20);
            this.PaymentIDTextEdit.StyleController = this.PaymentRecordViewLayout;
            this.PaymentIDTextEdit.TabIndex = 65;
            //PaymentNotesMemoEdit
            this.PaymentNotesMemoEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLTransactionNotes", true));
            this.PaymentNotesMemoEdit.Location = new System.Drawing.Point(49, 410);
            this.PaymentNotesMemoEdit.Name = "PaymentNotesMemoEdit";
            this.PaymentNotesMemoEdit.Size = new System.Drawing.Size(375, 48);
            this.PaymentNotesMemoEdit.StyleController = this.PaymentRecordViewLayout;
            this.PaymentNotesMemoEdit.TabIndex = 7;
            //btnClose
            this.btnClose.Image = global::vellaLix.UI.My.Resources.Resources.close_16;
            this.btnClose.Location = new System.Drawing.Point(551, 508);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(80, 22);
            this.btnClose.StyleController = this.PaymentRecordViewLayout;
            this.btnClose.TabIndex = 9;
            this.btnClose.Text = "&Close";
            //btnSave
            this.btnSave.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnSave.Appearance.Options.UseFont = true;
            this.btnSave.Image = global::vellaLix.UI.My.Resources.Resources.save_16x16;
            this.btnSave.Location = new System.Drawing.Point(420, 508);
            this.btnSave.Name = "btnSave";
            this.btnSave.Size = new System.Drawing.Size(127, 22);
            this.btnSave.StyleController = this.PaymentRecordViewLayout;
            this.btnSave.TabIndex = 8;
            this.btnSave.Text = "&Save";
            //PaymentAmountTextEdit
            this.PaymentAmountTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLAmount", true));
            this.PaymentAmountTextEdit.Location = new System.Drawing.Point(410, 12);
            this.PaymentAmountTextEdit.Name = "PaymentAmountTextEdit";
            this.PaymentAmountTextEdit.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.PaymentAmountTextEdit.Properties.Appearance.Options.UseFont = true;
            this.PaymentAmountTextEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.PaymentAmountTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.PaymentAmountTextEdit.Properties.AppearanceFocused.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.PaymentAmountTextEdit.Properties.AppearanceFocused.Options.UseFont = true;
            this.PaymentAmountTextEdit.Properties.AppearanceFocused.Options.UseTextOptions = true;
            this.PaymentAmountTextEdit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.PaymentAmountTextEdit.Properties.DisplayFormat.FormatString = "c";
            this.PaymentAmountTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.PaymentAmountTextEdit.Properties.EditFormat.FormatString = "c";
            this.PaymentAmountTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.PaymentAmountTextEdit.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Optimistic;
            this.PaymentAmountTextEdit.Properties.Mask.BeepOnError = true;
            this.PaymentAmountTextEdit.Properties.Mask.EditMask = "c";
            this.PaymentAmountTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.PaymentAmountTextEdit.Properties.Mask.ShowPlaceHolders = false;
            this.PaymentAmountTextEdit.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.PaymentAmountTextEdit.Properties.ReadOnly = true;
            this.PaymentAmountTextEdit.Size = new System.Drawing.Size(221, 22);
            this.PaymentAmountTextEdit.StyleController = this.PaymentRecordViewLayout;
            this.PaymentAmountTextEdit.TabIndex = 0;
            //PaymentDateDateEdit
            this.PaymentDateDateEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLTransactionDateTime", true));
            this.PaymentDateDateEdit.EditValue = null;
            this.PaymentDateDateEdit.Enabled = false;
            this.PaymentDateDateEdit.Location = new System.Drawing.Point(111, 36);
            this.PaymentDateDateEdit.Name = "PaymentDateDateEdit";
            this.PaymentDateDateEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.PaymentDateDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.PaymentDateDateEdit.Properties.AppearanceFocused.Options.UseTextOptions = true;
            this.PaymentDateDateEdit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.PaymentDateDateEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ((System.Drawing.Image)(resources.GetObject("PaymentDateDateEdit.Properties.Buttons"))), new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", null, null, true)});
            this.PaymentDateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.PaymentDateDateEdit.Size = new System.Drawing.Size(99, 22);
            this.PaymentDateDateEdit.StyleController = this.PaymentRecordViewLayout;
            this.PaymentDateDateEdit.TabIndex = 66;
            //PaymentAcceptedByLookUpEdit
            this.PaymentAcceptedByLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLEntryCreatedBy", true));
            this.PaymentAcceptedByLookUpEdit.Enabled = false;
            this.PaymentAcceptedByLookUpEdit.Location = new System.Drawing.Point(81, 386);
            this.PaymentAcceptedByLookUpEdit.Name = "PaymentAcceptedByLookUpEdit";
            this.PaymentAcceptedByLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.PaymentAcceptedByLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 52, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "UserFullName", 71, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near)});
            this.PaymentAcceptedByLookUpEdit.Properties.DisplayMember = "UserFirstLastName";
            this.PaymentAcceptedByLookUpEdit.Properties.NullText = "";
            this.PaymentAcceptedByLookUpEdit.Properties.ShowHeader = false;
            this.PaymentAcceptedByLookUpEdit.Properties.ValueMember = "UserID";
            this.PaymentAcceptedByLookUpEdit.Size = new System.Drawing.Size(135, 20);
            this.PaymentAcceptedByLookUpEdit.StyleController = this.PaymentRecordViewLayout;
            this.PaymentAcceptedByLookUpEdit.TabIndex = 5;
            //PaymentTypeGUIDLookUpEdit
            this.PaymentTypeGUIDLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.PaymentsBindingSource, "GLPaymentTypeGUID", true));
            this.PaymentTypeGUIDLookUpEdit.Location = new System.Drawing.Point(410, 38);
            this.PaymentTypeGUIDLookUpEdit.Name = "PaymentTypeGUIDLookUpEdit";
            this.PaymentTypeGUIDLookUpEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.PaymentTypeGUIDLookUpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.PaymentTypeGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.PaymentTypeGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "PaymentTypeGUID", 96, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "PaymentType", 72, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near)});
            this.PaymentTypeGUIDLookUpEdit.Properties.DisplayMember = "PaymentType";
            this.PaymentTypeGUIDLookUpEdit.Properties.NullText = "";
            this.PaymentTypeGUIDLookUpEdit.Properties.ReadOnly = true;
            this.PaymentTypeGUIDLookUpEdit.Properties.ShowHeader = false;
            this.PaymentTypeGUIDLookUpEdit.Properties.ValueMember = "PaymentTypeGUID";
            this.PaymentTypeGUIDLookUpEdit.Size = new System.Drawing.Size(221, 20);
            this.PaymentTypeGUIDLookUpEdit.StyleController = this.PaymentRecordViewLayout;
            this.PaymentTypeGUIDLookUpEdit.TabIndex = 1;
            //AccountCreditAmountTextEdit
            this.AccountCreditAmountTextEdit.EditValue = "0.00";
            this.AccountCreditAmountTextEdit.Location = new System.Drawing.Point(473, 309);
            this.AccountCreditAmountTextEdit.Name = "AccountCreditAmountTextEdit";
            this.AccountCreditAmountTextEdit.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.AccountCreditAmountTextEdit.Properties.Appearance.Options.UseFont = true;
            this.AccountCreditAmountTextEdit.Properties.Appearance.Options.UseTextOptions = true;
            this.AccountCreditAmountTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.Options.UseFont = true;
            this.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.Options.UseTextOptions = true;
            this.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.AccountCreditAmountTextEdit.Properties.AppearanceFocused.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.AccountCreditAmountTextEdit.Properties.AppearanceFocused.Options.UseFont = true;
            this.AccountCreditAmountTextEdit.Properties.AppearanceFocused.Options.UseTextOptions = true;
            this.AccountCreditAmountTextEdit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.AccountCreditAmountTextEdit.Properties.AppearanceReadOnly.Options.UseTextOptions = true;
            this.AccountCreditAmountTextEdit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.AccountCreditAmountTextEdit.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Optimistic;
            this.AccountCreditAmountTextEdit.Properties.Mask.BeepOnError = true;
            this.AccountCreditAmountTextEdit.Properties.Mask.EditMask = "c";
            this.AccountCreditAmountTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.AccountCreditAmountTextEdit.Properties.Mask.ShowPlaceHolders = false;
            this.AccountCreditAmountTextEdit.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.AccountCreditAmountTextEdit.Properties.ReadOnly = true;
            this.AccountCreditAmountTextEdit.Size = new System.Drawing.Size(158, 20);
            this.AccountCreditAmountTextEdit.StyleController = this.PaymentRecordViewLayout;
            this.AccountCreditAmountTextEdit.TabIndex = 6;
            //txtRefundsTotal
            this.txtRefundsTotal.EditValue = "0.00";
            this.txtRefundsTotal.Location = new System.Drawing.Point(473, 335);
            this.txtRefundsTotal.Name = "txtRefundsTotal";
            this.txtRefundsTotal.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.txtRefundsTotal.Properties.Appearance.Options.UseFont = true;
            this.txtRefundsTotal.Properties.Appearance.Options.UseTextOptions = true;
            this.txtRefundsTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtRefundsTotal.Properties.AppearanceDisabled.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.txtRefundsTotal.Properties.AppearanceDisabled.Options.UseFont = true;
            this.txtRefundsTotal.Properties.AppearanceDisabled.Options.UseTextOptions = true;
            this.txtRefundsTotal.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtRefundsTotal.Properties.AppearanceFocused.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.txtRefundsTotal.Properties.AppearanceFocused.Options.UseFont = true;
            this.txtRefundsTotal.Properties.AppearanceFocused.Options.UseTextOptions = true;
            this.txtRefundsTotal.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtRefundsTotal.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(System.Convert.ToInt32(System.Convert.ToByte(224)), System.Convert.ToInt32(System.Convert.ToByte(224)), System.Convert.ToInt32(System.Convert.ToByte(224)));
            this.txtRefundsTotal.Properties.AppearanceReadOnly.Options.UseBackColor = true;
            this.txtRefundsTotal.Properties.AppearanceReadOnly.Options.UseTextOptions = true;
            this.txtRefundsTotal.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtRefundsTotal.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.txtRefundsTotal.Properties.DisplayFormat.FormatString = "c2";
            this.txtRefundsTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.txtRefundsTotal.Properties.PopupControl = this.RefundsPopupContainer;
            this.txtRefundsTotal.Size = new System.Drawing.Size(158, 20);
            this.txtRefundsTotal.StyleController = this.PaymentRecordViewLayout;
            this.txtRefundsTotal.TabIndex = 72;
            //LayoutControlItem15
            this.LayoutControlItem15.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.LayoutControlItem15.Location = new System.Drawing.Point(387, 0);
            this.LayoutControlItem15.Name = "LayoutControlItem15";
            this.LayoutControlItem15.Size = new System.Drawing.Size(208, 26);
            this.LayoutControlItem15.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem15.TextVisible = false;
            this.LayoutControlItem15.TrimClientAreaToControl = false;
            //LayoutControlItem2
            this.LayoutControlItem2.Control = this.btnPrintPreview;
            this.LayoutControlItem2.CustomizationFormText = "btnPrintPreviewitem";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.Name = "btnPrintPreviewitem";
            this.LayoutControlItem2.Size = new System.Drawing.Size(157, 26);
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            //LayoutControlItem3
            this.LayoutControlItem3.CustomizationFormText = "btnEdititem";
            this.LayoutControlItem3.Location = new System.Drawing.Point(219, 496);
            this.LayoutControlItem3.Name = "btnEdititem";
            this.LayoutControlItem3.Size = new System.Drawing.Size(129, 26);
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            //LayoutControlItem5
            this.LayoutControlItem5.CustomizationFormText = "btnDeleteitem";
            this.LayoutControlItem5.Location = new System.Drawing.Point(560, 496);
            this.LayoutControlItem5.Name = "btnDeleteitem";
            this.LayoutControlItem5.Size = new System.Drawing.Size(63, 26);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            //LayoutControlGroup1
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem9,
            this.LayoutControlItem8,
            this.LayoutControlGroup2,
            this.LayoutControlGroup3,
            this.lblBalanceMessageLayoutControlItem,
            this.LayoutControlItem12,
            this.EmptySpaceItem7,
            this.LayoutControlItem7,
            this.LayoutControlItem21,
            this.EmptySpaceItem6,
            this.LayoutControlItem18,
            this.LayoutControlItem22,
            this.LayoutControlItem17,
            this.EmptySpaceItem4,
            this.LayoutControlItem19});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup1.Size = new System.Drawing.Size(643, 542);
            this.LayoutControlGroup1.TextVisible = false;
            //LayoutControlItem9
            this.LayoutControlItem9.Control = this.btnSave;
            this.LayoutControlItem9.CustomizationFormText = "btnSaveitem";
            this.LayoutControlItem9.Location = new System.Drawing.Point(408, 496);
            this.LayoutControlItem9.Name = "btnSaveitem";
            this.LayoutControlItem9.Size = new System.Drawing.Size(131, 26);
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            //LayoutControlItem8
            this.LayoutControlItem8.Control = this.btnClose;
            this.LayoutControlItem8.CustomizationFormText = "btnCancelitem";
            this.LayoutControlItem8.Location = new System.Drawing.Point(539, 496);
            this.LayoutControlItem8.Name = "btnCancelitem";
            this.LayoutControlItem8.Size = new System.Drawing.Size(84, 26);
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem8.TextVisible = false;
            //LayoutControlGroup2
            this.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2";
            this.LayoutControlGroup2.GroupBordersVisible = false;
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlGroup4});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup2.Name = "LayoutControlGroup2";
            this.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup2.Size = new System.Drawing.Size(623, 90);
            this.LayoutControlGroup2.TextVisible = false;
            //LayoutControlGroup4
            this.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4";
            this.LayoutControlGroup4.GroupBordersVisible = false;
            this.LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem6,
            this.LayoutControlItem11,
            this.LayoutControlItem1,
            this.LayoutControlItem13,
            this.LayoutControlItem10,
            this.EmptySpaceItem1,
            this.EmptySpaceItem2,
            this.EmptySpaceItem3});
            this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup4.Name = "LayoutControlGroup4";
            this.LayoutControlGroup4.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal;
            this.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup4.Size = new System.Drawing.Size(623, 90);
            this.LayoutControlGroup4.TextVisible = false;
            //LayoutControlItem6
            this.LayoutControlItem6.Control = this.PaymentIDTextEdit;
            this.LayoutControlItem6.CustomizationFormText = "Payment ID:";
            this.LayoutControlItem6.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem6.Name = "PaymentIDTextEdititem";
            this.LayoutControlItem6.Size = new System.Drawing.Size(165, 24);
            this.LayoutControlItem6.Text = "Payment ID:";
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(94, 13);
            //LayoutControlItem11
            this.LayoutControlItem11.Control = this.PaymentDateDateEdit;
            this.LayoutControlItem11.CustomizationFormText = "Payment Date";
            this.LayoutControlItem11.Location = new System.Drawing.Point(0, 24);
            this.LayoutControlItem11.Name = "PaymentDateDateEdititem";
            this.LayoutControlItem11.Size = new System.Drawing.Size(202, 50);
            this.LayoutControlItem11.Text = "Payment Date";
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(94, 13);
            //LayoutControlItem1
            this.LayoutControlItem1.Control = this.ChequeNoTextEdit;
            this.LayoutControlItem1.CustomizationFormText = "Cheque No.:";
            this.LayoutControlItem1.Location = new System.Drawing.Point(299, 50);
            this.LayoutControlItem1.Name = "ThirdPartyPaidTextEdititem";
            this.LayoutControlItem1.Size = new System.Drawing.Size(324, 24);
            this.LayoutControlItem1.Text = "Cheque No.:";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(94, 13);
            //LayoutControlItem13
            this.LayoutControlItem13.AllowHtmlStringInCaption = true;
            this.LayoutControlItem13.Control = this.PaymentTypeGUIDLookUpEdit;
            this.LayoutControlItem13.CustomizationFormText = "Payment <b>Method</b>:";
            this.LayoutControlItem13.Location = new System.Drawing.Point(299, 26);
            this.LayoutControlItem13.Name = "PaymentTypeGUIDLookUpEdititem";
            this.LayoutControlItem13.Size = new System.Drawing.Size(324, 24);
            this.LayoutControlItem13.Text = "Payment <b>Method</b>:";
            this.LayoutControlItem13.TextSize = new System.Drawing.Size(94, 13);
            //LayoutControlItem10
            this.LayoutControlItem10.AllowHtmlStringInCaption = true;
            this.LayoutControlItem10.Control = this.PaymentAmountTextEdit;
            this.LayoutControlItem10.CustomizationFormText = "Payment <b>Amount</b>:";
            this.LayoutControlItem10.Location = new System.Drawing.Point(299, 0);
            this.LayoutControlItem10.Name = "PaidAmountTextEdititem";
            this.LayoutControlItem10.Size = new System.Drawing.Size(324, 26);
            this.LayoutControlItem10.Text = "Payment <b>Amount</b>:";
            this.LayoutControlItem10.TextSize = new System.Drawing.Size(94, 13);
            //EmptySpaceItem1
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            this.EmptySpaceItem1.Location = new System.Drawing.Point(202, 0);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(97, 74);
            this.EmptySpaceItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            //EmptySpaceItem2
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(165, 0);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(37, 24);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            //EmptySpaceItem3
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 74);
            this.EmptySpaceItem3.MaxSize = new System.Drawing.Size(0, 16);
            this.EmptySpaceItem3.MinSize = new System.Drawing.Size(10, 16);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(623, 16);
            this.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            //LayoutControlGroup3
            this.LayoutControlGroup3.AppearanceGroup.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.LayoutControlGroup3.AppearanceGroup.Options.UseFont = true;
            this.LayoutControlGroup3.CustomizationFormText = "Payment Details:";
            this.LayoutControlGroup3.GroupBordersVisible = false;
            this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem25,
            this.LayoutControlItem14,
            this.LayoutControlItem16,
            this.EmptySpaceItem5,
            this.SplitterItem1,
            this.LayoutControlItem20});
            this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 90);
            this.LayoutControlGroup3.Name = "LayoutControlGroup3";
            this.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup3.Size = new System.Drawing.Size(623, 284);
            this.LayoutControlGroup3.Text = "Payment Details:";
            //LayoutControlItem25
            this.LayoutControlItem25.AppearanceItemCaption.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.LayoutControlItem25.AppearanceItemCaption.Options.UseFont = true;
            this.LayoutControlItem25.AppearanceItemCaption.Options.UseTextOptions = true;
            this.LayoutControlItem25.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far;
            this.LayoutControlItem25.Control = this.AccountCreditAmountTextEdit;
            this.LayoutControlItem25.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight;
            this.LayoutControlItem25.CustomizationFormText = "Credit Available";
            this.LayoutControlItem25.Location = new System.Drawing.Point(273, 207);
            this.LayoutControlItem25.MaxSize = new System.Drawing.Size(350, 26);
            this.LayoutControlItem25.MinSize = new System.Drawing.Size(350, 26);
            this.LayoutControlItem25.Name = "LayoutControlItem25";
            this.LayoutControlItem25.Size = new System.Drawing.Size(350, 26);
            this.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem25.Text = "Credit Available:";
            this.LayoutControlItem25.TextSize = new System.Drawing.Size(183, 13);
            //LayoutControlItem14
            this.LayoutControlItem14.AllowHtmlStringInCaption = true;
            this.LayoutControlItem14.Control = this.grdPayInvoices;
            this.LayoutControlItem14.CustomizationFormText = "<b>Invoices credited from this Payment</b>";
            this.LayoutControlItem14.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem14.Name = "LayoutControlItem14";
            this.LayoutControlItem14.Size = new System.Drawing.Size(623, 195);
            this.LayoutControlItem14.Text = "<b>Invoices Paid from this Payment</b>";
            this.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem14.TextSize = new System.Drawing.Size(183, 13);
            //LayoutControlItem16
            this.LayoutControlItem16.AppearanceItemCaption.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = true;
            this.LayoutControlItem16.AppearanceItemCaption.Options.UseTextOptions = true;
            this.LayoutControlItem16.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far;
            this.LayoutControlItem16.Control = this.TotalAmountAssignedTextEdit;
            this.LayoutControlItem16.CustomizationFormText = "Total Amount (Invoices + Credit)";
            this.LayoutControlItem16.Location = new System.Drawing.Point(273, 258);
            this.LayoutControlItem16.MaxSize = new System.Drawing.Size(350, 26);
            this.LayoutControlItem16.MinSize = new System.Drawing.Size(350, 26);
            this.LayoutControlItem16.Name = "LayoutControlItem16";
            this.LayoutControlItem16.OptionsToolTip.ToolTip = "Invoices + Credit";
            this.LayoutControlItem16.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand;
            this.LayoutControlItem16.OptionsToolTip.ToolTipTitle = "Amount Assigned";
            this.LayoutControlItem16.Size = new System.Drawing.Size(350, 26);
            this.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem16.Text = "Total Amount:";
            this.LayoutControlItem16.TextSize = new System.Drawing.Size(183, 16);
            //EmptySpaceItem5
            this.EmptySpaceItem5.AllowHotTrack = false;
            this.EmptySpaceItem5.Location = new System.Drawing.Point(0, 207);
            this.EmptySpaceItem5.Name = "EmptySpaceItem5";
            this.EmptySpaceItem5.Size = new System.Drawing.Size(273, 77);
            this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            //SplitterItem1
            this.SplitterItem1.AllowHotTrack = true;
            this.SplitterItem1.Location = new System.Drawing.Point(0, 195);
            this.SplitterItem1.Name = "SplitterItem1";
            this.SplitterItem1.ResizeMode = DevExpress.XtraLayout.SplitterItemResizeMode.AllSiblings;
            this.SplitterItem1.Size = new System.Drawing.Size(623, 12);
            //LayoutControlItem20
            this.LayoutControlItem20.AppearanceItemCaption.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = true;
            this.LayoutControlItem20.AppearanceItemCaption.Options.UseTextOptions = true;
            this.LayoutControlItem20.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far;
            this.LayoutControlItem20.Control = this.txtRefundsTotal;
            this.LayoutControlItem20.Location = new System.Drawing.Point(273, 233);
            this.LayoutControlItem20.MaxSize = new System.Drawing.Size(350, 26);
            this.LayoutControlItem20.MinSize = new System.Drawing.Size(1, 25);
            this.LayoutControlItem20.Name = "LayoutControlItem20";
            this.LayoutControlItem20.Size = new System.Drawing.Size(350, 25);
            this.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem20.Text = "Refunds:";
            this.LayoutControlItem20.TextSize = new System.Drawing.Size(183, 13);
            //lblBalanceMessageLayoutControlItem
            this.lblBalanceMessageLayoutControlItem.Control = this.lblBalanceMessage;
            this.lblBalanceMessageLayoutControlItem.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblBalanceMessageLayoutControlItem.CustomizationFormText = "LayoutControlItem18";
            this.lblBalanceMessageLayoutControlItem.Location = new System.Drawing.Point(0, 463);
            this.lblBalanceMessageLayoutControlItem.MaxSize = new System.Drawing.Size(0, 33);
            this.lblBalanceMessageLayoutControlItem.MinSize = new System.Drawing.Size(21, 33);
            this.lblBalanceMessageLayoutControlItem.Name = "lblBalanceMessageLayoutControlItem";
            this.lblBalanceMessageLayoutControlItem.Size = new System.Drawing.Size(623, 33);
            this.lblBalanceMessageLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lblBalanceMessageLayoutControlItem.TextSize = new System.Drawing.Size(0, 0);
            this.lblBalanceMessageLayoutControlItem.TextVisible = false;
            //LayoutControlItem12
            this.LayoutControlItem12.Control = this.PaymentAcceptedByLookUpEdit;
            this.LayoutControlItem12.CustomizationFormText = "Accepted By:";
            this.LayoutControlItem12.Location = new System.Drawing.Point(0, 374);
            this.LayoutControlItem12.Name = "PaymentAcceptedByLookUpEdititem";
            this.LayoutControlItem12.Size = new System.Drawing.Size(208, 24);
            this.LayoutControlItem12.Text = "Accepted By:";
            this.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(64, 13);
            this.LayoutControlItem12.TextToControlDistance = 5;
            //EmptySpaceItem7
            this.EmptySpaceItem7.AllowHotTrack = false;
            this.EmptySpaceItem7.Location = new System.Drawing.Point(375, 496);
            this.EmptySpaceItem7.Name = "EmptySpaceItem7";
            this.EmptySpaceItem7.Size = new System.Drawing.Size(33, 26);
            this.EmptySpaceItem7.TextSize = new System.Drawing.Size(0, 0);
            //LayoutControlItem7
            this.LayoutControlItem7.Control = this.PaymentNotesMemoEdit;
            this.LayoutControlItem7.CustomizationFormText = "Notes:";
            this.LayoutControlItem7.Location = new System.Drawing.Point(0, 398);
            this.LayoutControlItem7.MinSize = new System.Drawing.Size(51, 20);
            this.LayoutControlItem7.Name = "PaymentNotesMemoEdititem";
            this.LayoutControlItem7.Size = new System.Drawing.Size(416, 52);
            this.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem7.Text = "Notes:";
            this.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(32, 13);
            this.LayoutControlItem7.TextToControlDistance = 5;
            //LayoutControlItem21
            this.LayoutControlItem21.Control = this.txtHistory;
            this.LayoutControlItem21.Location = new System.Drawing.Point(416, 374);
            this.LayoutControlItem21.Name = "LayoutControlItem21";
            this.LayoutControlItem21.Size = new System.Drawing.Size(207, 89);
            this.LayoutControlItem21.Spacing = new DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10);
            this.LayoutControlItem21.Text = "History:";
            this.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem21.TextSize = new System.Drawing.Size(183, 13);
            //EmptySpaceItem6
            this.EmptySpaceItem6.AllowHotTrack = false;
            this.EmptySpaceItem6.Location = new System.Drawing.Point(0, 450);
            this.EmptySpaceItem6.Name = "EmptySpaceItem6";
            this.EmptySpaceItem6.Size = new System.Drawing.Size(416, 13);
            this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
            //LayoutControlItem18
            this.LayoutControlItem18.Control = this.ddLocation;
            this.LayoutControlItem18.CustomizationFormText = "Location:";
            this.LayoutControlItem18.Location = new System.Drawing.Point(208, 374);
            this.LayoutControlItem18.Name = "LayoutControlItem18";
            this.LayoutControlItem18.Size = new System.Drawing.Size(208, 24);
            this.LayoutControlItem18.Text = "Location:";
            this.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem18.TextSize = new System.Drawing.Size(64, 20);
            this.LayoutControlItem18.TextToControlDistance = 5;
            //LayoutControlItem22
            this.LayoutControlItem22.Control = this.btnPrint;
            this.LayoutControlItem22.Location = new System.Drawing.Point(0, 496);
            this.LayoutControlItem22.Name = "LayoutControlItem22";
            this.LayoutControlItem22.Size = new System.Drawing.Size(113, 26);
            this.LayoutControlItem22.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem22.TextVisible = false;
            //LayoutControlItem17
            this.LayoutControlItem17.Control = this.btnAddInvoice;
            this.LayoutControlItem17.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17";
            this.LayoutControlItem17.Location = new System.Drawing.Point(150, 496);
            this.LayoutControlItem17.Name = "LayoutControlItem17";
            this.LayoutControlItem17.Size = new System.Drawing.Size(132, 26);
            this.LayoutControlItem17.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem17.TextVisible = false;
            this.LayoutControlItem17.TrimClientAreaToControl = false;
            //EmptySpaceItem4
            this.EmptySpaceItem4.AllowHotTrack = false;
            this.EmptySpaceItem4.Location = new System.Drawing.Point(113, 496);
            this.EmptySpaceItem4.MaxSize = new System.Drawing.Size(0, 11);
            this.EmptySpaceItem4.MinSize = new System.Drawing.Size(10, 11);
            this.EmptySpaceItem4.Name = "EmptySpaceItem4";
            this.EmptySpaceItem4.Size = new System.Drawing.Size(37, 26);
            this.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            //LayoutControlItem19
            this.LayoutControlItem19.Control = this.btnRefund;
            this.LayoutControlItem19.Location = new System.Drawing.Point(282, 496);
            this.LayoutControlItem19.Name = "LayoutControlItem19";
            this.LayoutControlItem19.Size = new System.Drawing.Size(93, 26);
            this.LayoutControlItem19.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem19.TextVisible = false;
            //DxErrorProvider1
            this.DxErrorProvider1.ContainerControl = this;
            //PaymentView
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.PaymentRecordViewLayout);
            this.Name = "PaymentView";
            this.Size = new System.Drawing.Size(643, 542);
            ((System.ComponentModel.ISupportInitialize)this.ChequeNoTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentsBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentRecordViewLayout).EndInit();
            this.PaymentRecordViewLayout.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.txtHistory.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RefundsPopupContainer).EndInit();
            this.RefundsPopupContainer.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.grdRefunds).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvRefunds).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RefGLIDHyperLinkEdit).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.TotalAmountAssignedTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.grdPayInvoices).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvPayInvoices).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.InvoiceNoHyperLinkEdit).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repositoryCurrencyEdit).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.btnRemoveInvoice).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemHyperLinkEditRemove).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentNotesMemoEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentAmountTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentDateDateEdit.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentDateDateEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentAcceptedByLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PaymentTypeGUIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.AccountCreditAmountTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtRefundsTotal.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem25).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem20).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblBalanceMessageLayoutControlItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem21).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem22).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem19).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.DxErrorProvider1).EndInit();
            this.ResumeLayout(false);
        }
    }
}
