Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReconcilliationSummaryReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMerchant = New DevExpress.XtraReports.UI.XRLabel()
        Me.MerchantIDValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTerminal = New DevExpress.XtraReports.UI.XRLabel()
        Me.TerminalIDValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBusinessDay = New DevExpress.XtraReports.UI.XRLabel()
        Me.BusinessDayValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCardType = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPurchases = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefunds = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCardTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.CardTypeValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.PurchasesValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.RefundsValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.CardTotalValue = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'lblTitle
        '
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        Me.lblTitle.Text = "Tyro Reconciliation Summary"
        '
        'lblMerchant
        '
        Me.lblMerchant.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 30.0!)
        Me.lblMerchant.Name = "lblMerchant"
        Me.lblMerchant.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblMerchant.Text = "Merchant ID:"
        '
        'MerchantIDValue
        '
        Me.MerchantIDValue.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 30.0!)
        Me.MerchantIDValue.Name = "MerchantIDValue"
        Me.MerchantIDValue.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.MerchantIDValue.Text = ""
        '
        'lblTerminal
        '
        Me.lblTerminal.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 55.0!)
        Me.lblTerminal.Name = "lblTerminal"
        Me.lblTerminal.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblTerminal.Text = "Terminal ID:"
        '
        'TerminalIDValue
        '
        Me.TerminalIDValue.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 55.0!)
        Me.TerminalIDValue.Name = "TerminalIDValue"
        Me.TerminalIDValue.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.TerminalIDValue.Text = ""
        '
        'lblBusinessDay
        '
        Me.lblBusinessDay.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 80.0!)
        Me.lblBusinessDay.Name = "lblBusinessDay"
        Me.lblBusinessDay.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblBusinessDay.Text = "Business day:"
        '
        'BusinessDayValue
        '
        Me.BusinessDayValue.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 80.0!)
        Me.BusinessDayValue.Name = "BusinessDayValue"
        Me.BusinessDayValue.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.BusinessDayValue.Text = ""
        '
        'lblTotal
        '
        Me.lblTotal.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 105.0!)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblTotal.Text = "Total:"
        '
        'TotalValue
        '
        Me.TotalValue.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 105.0!)
        Me.TotalValue.Name = "TotalValue"
        Me.TotalValue.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.TotalValue.Text = ""
        '
        'lblCardType
        '
        Me.lblCardType.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 140.0!)
        Me.lblCardType.Name = "lblCardType"
        Me.lblCardType.SizeF = New System.Drawing.SizeF(170.0!, 23.0!)
        Me.lblCardType.Text = "Card"
        '
        'lblPurchases
        '
        Me.lblPurchases.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 140.0!)
        Me.lblPurchases.Name = "lblPurchases"
        Me.lblPurchases.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblPurchases.Text = "Purchases"
        '
        'lblRefunds
        '
        Me.lblRefunds.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 140.0!)
        Me.lblRefunds.Name = "lblRefunds"
        Me.lblRefunds.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblRefunds.Text = "Refunds"
        '
        'lblCardTotal
        '
        Me.lblCardTotal.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 140.0!)
        Me.lblCardTotal.Name = "lblCardTotal"
        Me.lblCardTotal.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.lblCardTotal.Text = "Total"
        '
        'CardTypeValue
        '
        Me.CardTypeValue.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.CardTypeValue.Name = "CardTypeValue"
        Me.CardTypeValue.SizeF = New System.Drawing.SizeF(170.0!, 23.0!)
        Me.CardTypeValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "type")})
        Me.CardTypeValue.Text = ""
        '
        'PurchasesValue
        '
        Me.PurchasesValue.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 0.0!)
        Me.PurchasesValue.Name = "PurchasesValue"
        Me.PurchasesValue.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.PurchasesValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "purchases", "{0:c2}")})
        Me.PurchasesValue.Text = ""
        '
        'RefundsValue
        '
        Me.RefundsValue.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.RefundsValue.Name = "RefundsValue"
        Me.RefundsValue.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.RefundsValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "refunds", "{0:c2}")})
        Me.RefundsValue.Text = ""
        '
        'CardTotalValue
        '
        Me.CardTotalValue.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 0.0!)
        Me.CardTotalValue.Name = "CardTotalValue"
        Me.CardTotalValue.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
        Me.CardTotalValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "total", "{0:c2}")})
        Me.CardTotalValue.Text = ""
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.HeightF = 50.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblMerchant, Me.MerchantIDValue, Me.lblTerminal, Me.TerminalIDValue, Me.lblBusinessDay, Me.BusinessDayValue, Me.lblTotal, Me.TotalValue, Me.lblCardType, Me.lblPurchases, Me.lblRefunds, Me.lblCardTotal})
        Me.ReportHeader.HeightF = 170.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CardTypeValue, Me.PurchasesValue, Me.RefundsValue, Me.CardTotalValue})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.HeightF = 50.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'ReconcilliationSummaryReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMarginBand1, Me.ReportHeader, Me.Detail, Me.BottomMarginBand1})
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 50, 50)
        Me.DisplayName = "Reconciliation Summary"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMerchant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents MerchantIDValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTerminal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TerminalIDValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBusinessDay As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BusinessDayValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCardType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPurchases As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefunds As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCardTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CardTypeValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PurchasesValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RefundsValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CardTotalValue As DevExpress.XtraReports.UI.XRLabel
End Class
End Namespace
