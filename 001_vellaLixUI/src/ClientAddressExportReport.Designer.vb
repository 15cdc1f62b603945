Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientAddressExportReport
	Inherits DevExpress.XtraReports.UI.XtraReport

	'Required by the Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Designer
	'It can be modified using the Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Report Designer
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
		Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
		Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
		Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
		Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
		Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
		Me.lblReportTitle = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblCount = New DevExpress.XtraReports.UI.XRLabel()
		Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
		Me.lblHeaderTitle = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderFirstName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblFirstName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderLastName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblLastName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderAddressType = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblAddressType = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderAddressLine1 = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblAddressLine1 = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderAddressLine2 = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblAddressLine2 = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderSuburb = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblSuburb = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderState = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblState = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderPostcode = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblPostcode = New DevExpress.XtraReports.UI.XRLabel()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblFirstName, Me.lblLastName, Me.lblAddressType, Me.lblAddressLine1, Me.lblAddressLine2, Me.lblSuburb, Me.lblState, Me.lblPostcode})
		Me.Detail.HeightF = 23.0!
		Me.Detail.Name = "Detail"
		'
		'TopMargin
		'
		Me.TopMargin.HeightF = 50.0!
		Me.TopMargin.Name = "TopMargin"
		'
		'BottomMargin
		'
		Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1})
		Me.BottomMargin.HeightF = 50.0!
		Me.BottomMargin.Name = "BottomMargin"
		'
		'ReportHeader
		'
		Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblReportTitle})
		Me.ReportHeader.HeightF = 40.0!
		Me.ReportHeader.Name = "ReportHeader"
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblHeaderTitle, Me.lblHeaderFirstName, Me.lblHeaderLastName, Me.lblHeaderAddressType, Me.lblHeaderAddressLine1, Me.lblHeaderAddressLine2, Me.lblHeaderSuburb, Me.lblHeaderState, Me.lblHeaderPostcode})
		Me.PageHeader.HeightF = 25.0!
		Me.PageHeader.Name = "PageHeader"
		'
		'ReportFooter
		'
		Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCount})
		Me.ReportFooter.HeightF = 30.0!
		Me.ReportFooter.Name = "ReportFooter"
		'
		'lblReportTitle
		'
		Me.lblReportTitle.Font = New System.Drawing.Font("Tahoma", 14!, System.Drawing.FontStyle.Bold)
		Me.lblReportTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblReportTitle.Name = "lblReportTitle"
		Me.lblReportTitle.SizeF = New System.Drawing.SizeF(650.0!, 30.0!)
		Me.lblReportTitle.Text = "Client Addresses"
		'
		'lblCount
		'
		Me.lblCount.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 5.0!)
		Me.lblCount.Name = "lblCount"
		Me.lblCount.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
		Me.lblCount.Text = ""
		'
		'lblHeaderTitle
		'
		Me.lblHeaderTitle.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblHeaderTitle.Name = "lblHeaderTitle"
		Me.lblHeaderTitle.SizeF = New System.Drawing.SizeF(45.0!, 23.0!)
		Me.lblHeaderTitle.Text = "Title"
		'
		'lblTitle
		'
		Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.SizeF = New System.Drawing.SizeF(45.0!, 23.0!)
		Me.lblTitle.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Title"))
		'
		'lblHeaderFirstName
		'
		Me.lblHeaderFirstName.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderFirstName.LocationFloat = New DevExpress.Utils.PointFloat(45.0!, 0.0!)
		Me.lblHeaderFirstName.Name = "lblHeaderFirstName"
		Me.lblHeaderFirstName.SizeF = New System.Drawing.SizeF(90.0!, 23.0!)
		Me.lblHeaderFirstName.Text = "First Name"
		'
		'lblFirstName
		'
		Me.lblFirstName.LocationFloat = New DevExpress.Utils.PointFloat(45.0!, 0.0!)
		Me.lblFirstName.Name = "lblFirstName"
		Me.lblFirstName.SizeF = New System.Drawing.SizeF(90.0!, 23.0!)
		Me.lblFirstName.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FirstName"))
		'
		'lblHeaderLastName
		'
		Me.lblHeaderLastName.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderLastName.LocationFloat = New DevExpress.Utils.PointFloat(135.0!, 0.0!)
		Me.lblHeaderLastName.Name = "lblHeaderLastName"
		Me.lblHeaderLastName.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
		Me.lblHeaderLastName.Text = "Last Name"
		'
		'lblLastName
		'
		Me.lblLastName.LocationFloat = New DevExpress.Utils.PointFloat(135.0!, 0.0!)
		Me.lblLastName.Name = "lblLastName"
		Me.lblLastName.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
		Me.lblLastName.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "LastName"))
		'
		'lblHeaderAddressType
		'
		Me.lblHeaderAddressType.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderAddressType.LocationFloat = New DevExpress.Utils.PointFloat(235.0!, 0.0!)
		Me.lblHeaderAddressType.Name = "lblHeaderAddressType"
		Me.lblHeaderAddressType.SizeF = New System.Drawing.SizeF(55.0!, 23.0!)
		Me.lblHeaderAddressType.Text = "Type"
		'
		'lblAddressType
		'
		Me.lblAddressType.LocationFloat = New DevExpress.Utils.PointFloat(235.0!, 0.0!)
		Me.lblAddressType.Name = "lblAddressType"
		Me.lblAddressType.SizeF = New System.Drawing.SizeF(55.0!, 23.0!)
		Me.lblAddressType.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "AddressType"))
		'
		'lblHeaderAddressLine1
		'
		Me.lblHeaderAddressLine1.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderAddressLine1.LocationFloat = New DevExpress.Utils.PointFloat(290.0!, 0.0!)
		Me.lblHeaderAddressLine1.Name = "lblHeaderAddressLine1"
		Me.lblHeaderAddressLine1.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
		Me.lblHeaderAddressLine1.Text = "Address Line 1"
		'
		'lblAddressLine1
		'
		Me.lblAddressLine1.LocationFloat = New DevExpress.Utils.PointFloat(290.0!, 0.0!)
		Me.lblAddressLine1.Name = "lblAddressLine1"
		Me.lblAddressLine1.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
		Me.lblAddressLine1.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "AddressLine1"))
		'
		'lblHeaderAddressLine2
		'
		Me.lblHeaderAddressLine2.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderAddressLine2.LocationFloat = New DevExpress.Utils.PointFloat(440.0!, 0.0!)
		Me.lblHeaderAddressLine2.Name = "lblHeaderAddressLine2"
		Me.lblHeaderAddressLine2.SizeF = New System.Drawing.SizeF(120.0!, 23.0!)
		Me.lblHeaderAddressLine2.Text = "Address Line 2"
		'
		'lblAddressLine2
		'
		Me.lblAddressLine2.LocationFloat = New DevExpress.Utils.PointFloat(440.0!, 0.0!)
		Me.lblAddressLine2.Name = "lblAddressLine2"
		Me.lblAddressLine2.SizeF = New System.Drawing.SizeF(120.0!, 23.0!)
		Me.lblAddressLine2.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "AddressLine2"))
		'
		'lblHeaderSuburb
		'
		Me.lblHeaderSuburb.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderSuburb.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 0.0!)
		Me.lblHeaderSuburb.Name = "lblHeaderSuburb"
		Me.lblHeaderSuburb.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
		Me.lblHeaderSuburb.Text = "Suburb"
		'
		'lblSuburb
		'
		Me.lblSuburb.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 0.0!)
		Me.lblSuburb.Name = "lblSuburb"
		Me.lblSuburb.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
		Me.lblSuburb.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Suburb"))
		'
		'lblHeaderState
		'
		Me.lblHeaderState.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderState.LocationFloat = New DevExpress.Utils.PointFloat(660.0!, 0.0!)
		Me.lblHeaderState.Name = "lblHeaderState"
		Me.lblHeaderState.SizeF = New System.Drawing.SizeF(45.0!, 23.0!)
		Me.lblHeaderState.Text = "State"
		'
		'lblState
		'
		Me.lblState.LocationFloat = New DevExpress.Utils.PointFloat(660.0!, 0.0!)
		Me.lblState.Name = "lblState"
		Me.lblState.SizeF = New System.Drawing.SizeF(45.0!, 23.0!)
		Me.lblState.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "State"))
		'
		'lblHeaderPostcode
		'
		Me.lblHeaderPostcode.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderPostcode.LocationFloat = New DevExpress.Utils.PointFloat(705.0!, 0.0!)
		Me.lblHeaderPostcode.Name = "lblHeaderPostcode"
		Me.lblHeaderPostcode.SizeF = New System.Drawing.SizeF(55.0!, 23.0!)
		Me.lblHeaderPostcode.Text = "Postcode"
		'
		'lblPostcode
		'
		Me.lblPostcode.LocationFloat = New DevExpress.Utils.PointFloat(705.0!, 0.0!)
		Me.lblPostcode.Name = "lblPostcode"
		Me.lblPostcode.SizeF = New System.Drawing.SizeF(55.0!, 23.0!)
		Me.lblPostcode.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Postcode"))
		'
		'XrPageInfo1
		'
		Me.XrPageInfo1.Format = "Page {0} of {1}"
		Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 10.0!)
		Me.XrPageInfo1.Name = "XrPageInfo1"
		Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
		'
		'ClientAddressExportReport
		'
		Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.ReportFooter})
		Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
		Me.PaperKind = System.Drawing.Printing.PaperKind.A4
		Me.Landscape = True
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
	Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
	Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
	Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
	Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
	Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
	Friend WithEvents lblReportTitle As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblCount As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
	Friend WithEvents lblHeaderTitle As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderFirstName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblFirstName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderLastName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblLastName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderAddressType As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblAddressType As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderAddressLine1 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblAddressLine1 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderAddressLine2 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblAddressLine2 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderSuburb As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblSuburb As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderState As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblState As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderPostcode As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblPostcode As DevExpress.XtraReports.UI.XRLabel
End Class
End Namespace
