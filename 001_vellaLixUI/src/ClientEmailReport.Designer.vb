Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientEmailReport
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
		Me.lblHeaderEmailAddress = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblEmailAddress = New DevExpress.XtraReports.UI.XRLabel()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblFirstName, Me.lblLastName, Me.lblEmailAddress})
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
		Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblHeaderTitle, Me.lblHeaderFirstName, Me.lblHeaderLastName, Me.lblHeaderEmailAddress})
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
		Me.lblReportTitle.Text = "Client E-mail Addresses"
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
		Me.lblHeaderTitle.SizeF = New System.Drawing.SizeF(50.0!, 23.0!)
		Me.lblHeaderTitle.Text = "Title"
		'
		'lblTitle
		'
		Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.SizeF = New System.Drawing.SizeF(50.0!, 23.0!)
		Me.lblTitle.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Title"))
		'
		'lblHeaderFirstName
		'
		Me.lblHeaderFirstName.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderFirstName.LocationFloat = New DevExpress.Utils.PointFloat(50.0!, 0.0!)
		Me.lblHeaderFirstName.Name = "lblHeaderFirstName"
		Me.lblHeaderFirstName.SizeF = New System.Drawing.SizeF(130.0!, 23.0!)
		Me.lblHeaderFirstName.Text = "First Name"
		'
		'lblFirstName
		'
		Me.lblFirstName.LocationFloat = New DevExpress.Utils.PointFloat(50.0!, 0.0!)
		Me.lblFirstName.Name = "lblFirstName"
		Me.lblFirstName.SizeF = New System.Drawing.SizeF(130.0!, 23.0!)
		Me.lblFirstName.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FirstName"))
		'
		'lblHeaderLastName
		'
		Me.lblHeaderLastName.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderLastName.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 0.0!)
		Me.lblHeaderLastName.Name = "lblHeaderLastName"
		Me.lblHeaderLastName.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
		Me.lblHeaderLastName.Text = "Last Name"
		'
		'lblLastName
		'
		Me.lblLastName.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 0.0!)
		Me.lblLastName.Name = "lblLastName"
		Me.lblLastName.SizeF = New System.Drawing.SizeF(150.0!, 23.0!)
		Me.lblLastName.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "LastName"))
		'
		'lblHeaderEmailAddress
		'
		Me.lblHeaderEmailAddress.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderEmailAddress.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 0.0!)
		Me.lblHeaderEmailAddress.Name = "lblHeaderEmailAddress"
		Me.lblHeaderEmailAddress.SizeF = New System.Drawing.SizeF(320.0!, 23.0!)
		Me.lblHeaderEmailAddress.Text = "E-mail Address"
		'
		'lblEmailAddress
		'
		Me.lblEmailAddress.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 0.0!)
		Me.lblEmailAddress.Name = "lblEmailAddress"
		Me.lblEmailAddress.SizeF = New System.Drawing.SizeF(320.0!, 23.0!)
		Me.lblEmailAddress.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EmailAddress"))
		'
		'XrPageInfo1
		'
		Me.XrPageInfo1.Format = "Page {0} of {1}"
		Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 10.0!)
		Me.XrPageInfo1.Name = "XrPageInfo1"
		Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
		'
		'ClientEmailReport
		'
		Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.ReportFooter})
		Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
		Me.PaperKind = System.Drawing.Printing.PaperKind.A4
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
	Friend WithEvents lblHeaderEmailAddress As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblEmailAddress As DevExpress.XtraReports.UI.XRLabel
End Class
End Namespace
