Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentTemplate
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
        Me.LOGO_TEXT = New DevExpress.XtraReports.UI.XRLabel()
        Me.PracticeNameValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReceipt = New DevExpress.XtraReports.UI.XRLabel()
        Me.ABNValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPaymentID = New DevExpress.XtraReports.UI.XRLabel()
        Me.PaymentIDValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPaymentDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PaymentDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblClient = New DevExpress.XtraReports.UI.XRLabel()
        Me.ClientFullName = New DevExpress.XtraReports.UI.XRLabel()
        Me.ClientAddressLine1Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.ClientAddressLine2Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.ClientSuburbPostcode = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLocation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblInvoiceID = New DevExpress.XtraReports.UI.XRLabel()
        Me.InvoiceIDValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblInvoiceDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.InvoiceDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPaymentType = New DevExpress.XtraReports.UI.XRLabel()
        Me.PaymentType = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPaidAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.PaidAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPractitioner = New DevExpress.XtraReports.UI.XRLabel()
        Me.PractitionerFullNameValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblProviderNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.PractitionerProviderNumberValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferrer = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReferrerFullName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferrerProviderNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReferrerProviderNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferralDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReferralDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.UserFullName = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'LOGO_TEXT
        '
        Me.LOGO_TEXT.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.LOGO_TEXT.Name = "LOGO_TEXT"
        Me.LOGO_TEXT.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.LOGO_TEXT.Text = "Practice Name Here"
        '
        'PracticeNameValue
        '
        Me.PracticeNameValue.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 0.0!)
        Me.PracticeNameValue.Name = "PracticeNameValue"
        Me.PracticeNameValue.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PracticeNameValue.Text = ""
        '
        'lblReceipt
        '
        Me.lblReceipt.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.lblReceipt.Name = "lblReceipt"
        Me.lblReceipt.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblReceipt.Text = "Receipt"
        '
        'ABNValue
        '
        Me.ABNValue.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 25.0!)
        Me.ABNValue.Name = "ABNValue"
        Me.ABNValue.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.ABNValue.Text = ""
        '
        'lblPaymentID
        '
        Me.lblPaymentID.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.lblPaymentID.Name = "lblPaymentID"
        Me.lblPaymentID.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblPaymentID.Text = "Receipt No:"
        '
        'PaymentIDValue
        '
        Me.PaymentIDValue.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 50.0!)
        Me.PaymentIDValue.Name = "PaymentIDValue"
        Me.PaymentIDValue.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PaymentIDValue.Text = ""
        '
        'lblPaymentDate
        '
        Me.lblPaymentDate.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblPaymentDate.Text = "Date:"
        '
        'PaymentDate
        '
        Me.PaymentDate.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 75.0!)
        Me.PaymentDate.Name = "PaymentDate"
        Me.PaymentDate.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PaymentDate.Text = ""
        '
        'lblClient
        '
        Me.lblClient.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblClient.Text = "Received from:"
        '
        'ClientFullName
        '
        Me.ClientFullName.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 100.0!)
        Me.ClientFullName.Name = "ClientFullName"
        Me.ClientFullName.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.ClientFullName.Text = ""
        '
        'ClientAddressLine1Value
        '
        Me.ClientAddressLine1Value.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.ClientAddressLine1Value.Name = "ClientAddressLine1Value"
        Me.ClientAddressLine1Value.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.ClientAddressLine1Value.Text = ""
        '
        'ClientAddressLine2Value
        '
        Me.ClientAddressLine2Value.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 125.0!)
        Me.ClientAddressLine2Value.Name = "ClientAddressLine2Value"
        Me.ClientAddressLine2Value.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.ClientAddressLine2Value.Text = ""
        '
        'ClientSuburbPostcode
        '
        Me.ClientSuburbPostcode.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.ClientSuburbPostcode.Name = "ClientSuburbPostcode"
        Me.ClientSuburbPostcode.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.ClientSuburbPostcode.Text = ""
        '
        'lblLocation
        '
        Me.lblLocation.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 150.0!)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.lblLocation.Text = ""
        '
        'lblInvoiceID
        '
        Me.lblInvoiceID.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.lblInvoiceID.Name = "lblInvoiceID"
        Me.lblInvoiceID.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblInvoiceID.Text = "Invoice No:"
        '
        'InvoiceIDValue
        '
        Me.InvoiceIDValue.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 175.0!)
        Me.InvoiceIDValue.Name = "InvoiceIDValue"
        Me.InvoiceIDValue.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.InvoiceIDValue.Text = ""
        '
        'lblInvoiceDate
        '
        Me.lblInvoiceDate.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblInvoiceDate.Text = "Invoice Date:"
        '
        'InvoiceDate
        '
        Me.InvoiceDate.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 200.0!)
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.InvoiceDate.Text = ""
        '
        'lblPaymentType
        '
        Me.lblPaymentType.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblPaymentType.Text = "Paid by:"
        '
        'PaymentType
        '
        Me.PaymentType.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 225.0!)
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PaymentType.Text = ""
        '
        'lblPaidAmount
        '
        Me.lblPaidAmount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.lblPaidAmount.Name = "lblPaidAmount"
        Me.lblPaidAmount.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblPaidAmount.Text = "Amount paid:"
        '
        'PaidAmount
        '
        Me.PaidAmount.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 250.0!)
        Me.PaidAmount.Name = "PaidAmount"
        Me.PaidAmount.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PaidAmount.Text = ""
        '
        'lblPractitioner
        '
        Me.lblPractitioner.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 275.0!)
        Me.lblPractitioner.Name = "lblPractitioner"
        Me.lblPractitioner.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblPractitioner.Text = "Practitioner:"
        '
        'PractitionerFullNameValue
        '
        Me.PractitionerFullNameValue.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 275.0!)
        Me.PractitionerFullNameValue.Name = "PractitionerFullNameValue"
        Me.PractitionerFullNameValue.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PractitionerFullNameValue.Text = ""
        '
        'lblProviderNo
        '
        Me.lblProviderNo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.lblProviderNo.Name = "lblProviderNo"
        Me.lblProviderNo.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblProviderNo.Text = "Provider No:"
        '
        'PractitionerProviderNumberValue
        '
        Me.PractitionerProviderNumberValue.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 300.0!)
        Me.PractitionerProviderNumberValue.Name = "PractitionerProviderNumberValue"
        Me.PractitionerProviderNumberValue.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.PractitionerProviderNumberValue.Text = ""
        '
        'lblReferrer
        '
        Me.lblReferrer.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 325.0!)
        Me.lblReferrer.Name = "lblReferrer"
        Me.lblReferrer.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblReferrer.Text = "Referred by:"
        '
        'ReferrerFullName
        '
        Me.ReferrerFullName.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 325.0!)
        Me.ReferrerFullName.Name = "ReferrerFullName"
        Me.ReferrerFullName.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.ReferrerFullName.Text = ""
        '
        'lblReferrerProviderNo
        '
        Me.lblReferrerProviderNo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 350.0!)
        Me.lblReferrerProviderNo.Name = "lblReferrerProviderNo"
        Me.lblReferrerProviderNo.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblReferrerProviderNo.Text = "Referrer Provider No:"
        '
        'ReferrerProviderNo
        '
        Me.ReferrerProviderNo.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 350.0!)
        Me.ReferrerProviderNo.Name = "ReferrerProviderNo"
        Me.ReferrerProviderNo.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.ReferrerProviderNo.Text = ""
        '
        'lblReferralDate
        '
        Me.lblReferralDate.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 375.0!)
        Me.lblReferralDate.Name = "lblReferralDate"
        Me.lblReferralDate.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblReferralDate.Text = "Referral Date:"
        '
        'ReferralDate
        '
        Me.ReferralDate.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 375.0!)
        Me.ReferralDate.Name = "ReferralDate"
        Me.ReferralDate.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.ReferralDate.Text = ""
        '
        'lblUser
        '
        Me.lblUser.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 400.0!)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
        Me.lblUser.Text = "Received by:"
        '
        'UserFullName
        '
        Me.UserFullName.LocationFloat = New DevExpress.Utils.PointFloat(210.0!, 400.0!)
        Me.UserFullName.Name = "UserFullName"
        Me.UserFullName.SizeF = New System.Drawing.SizeF(440.0!, 23.0!)
        Me.UserFullName.Text = ""
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.HeightF = 50.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LOGO_TEXT, Me.PracticeNameValue, Me.lblReceipt, Me.ABNValue, Me.lblPaymentID, Me.PaymentIDValue, Me.lblPaymentDate, Me.PaymentDate, Me.lblClient, Me.ClientFullName, Me.ClientAddressLine1Value, Me.ClientAddressLine2Value, Me.ClientSuburbPostcode, Me.lblLocation, Me.lblInvoiceID, Me.InvoiceIDValue, Me.lblInvoiceDate, Me.InvoiceDate, Me.lblPaymentType, Me.PaymentType, Me.lblPaidAmount, Me.PaidAmount, Me.lblPractitioner, Me.PractitionerFullNameValue, Me.lblProviderNo, Me.PractitionerProviderNumberValue, Me.lblReferrer, Me.ReferrerFullName, Me.lblReferrerProviderNo, Me.ReferrerProviderNo, Me.lblReferralDate, Me.ReferralDate, Me.lblUser, Me.UserFullName})
        Me.ReportHeader.HeightF = 430.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Detail
        '
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.HeightF = 50.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'PaymentTemplate
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMarginBand1, Me.ReportHeader, Me.Detail, Me.BottomMarginBand1})
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 50, 50)
        Me.DisplayName = "Payment"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents LOGO_TEXT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PracticeNameValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReceipt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ABNValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaymentID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PaymentIDValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaymentDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PaymentDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ClientFullName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ClientAddressLine1Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ClientAddressLine2Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ClientSuburbPostcode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLocation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInvoiceID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents InvoiceIDValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInvoiceDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents InvoiceDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaymentType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PaymentType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaidAmount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PaidAmount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPractitioner As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PractitionerFullNameValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProviderNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PractitionerProviderNumberValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferrer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReferrerFullName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferrerProviderNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReferrerProviderNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferralDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReferralDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUser As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents UserFullName As DevExpress.XtraReports.UI.XRLabel
End Class
End Namespace
