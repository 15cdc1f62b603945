Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientPhoneReport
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
		Me.lblHeaderLastName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblLastName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderFirstName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblFirstName = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderPhoneType = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblPhoneType = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderPhoneNo = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblPhoneNo = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderPhoneExtension = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblPhoneExtension = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderPrimaryPhone = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblPrimaryPhone = New DevExpress.XtraReports.UI.XRLabel()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLastName, Me.lblFirstName, Me.lblPhoneType, Me.lblPhoneNo, Me.lblPhoneExtension, Me.lblPrimaryPhone})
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
		Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblHeaderLastName, Me.lblHeaderFirstName, Me.lblHeaderPhoneType, Me.lblHeaderPhoneNo, Me.lblHeaderPhoneExtension, Me.lblHeaderPrimaryPhone})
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
		Me.lblReportTitle.Text = "Client Phone Numbers"
		'
		'lblCount
		'
		Me.lblCount.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 5.0!)
		Me.lblCount.Name = "lblCount"
		Me.lblCount.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
		Me.lblCount.Text = ""
		'
		'lblHeaderLastName
		'
		Me.lblHeaderLastName.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderLastName.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblHeaderLastName.Name = "lblHeaderLastName"
		Me.lblHeaderLastName.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
		Me.lblHeaderLastName.Text = "Last Name"
		'
		'lblLastName
		'
		Me.lblLastName.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblLastName.Name = "lblLastName"
		Me.lblLastName.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
		Me.lblLastName.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "LastName"))
		'
		'lblHeaderFirstName
		'
		Me.lblHeaderFirstName.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderFirstName.LocationFloat = New DevExpress.Utils.PointFloat(140.0!, 0.0!)
		Me.lblHeaderFirstName.Name = "lblHeaderFirstName"
		Me.lblHeaderFirstName.SizeF = New System.Drawing.SizeF(120.0!, 23.0!)
		Me.lblHeaderFirstName.Text = "First Name"
		'
		'lblFirstName
		'
		Me.lblFirstName.LocationFloat = New DevExpress.Utils.PointFloat(140.0!, 0.0!)
		Me.lblFirstName.Name = "lblFirstName"
		Me.lblFirstName.SizeF = New System.Drawing.SizeF(120.0!, 23.0!)
		Me.lblFirstName.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FirstName"))
		'
		'lblHeaderPhoneType
		'
		Me.lblHeaderPhoneType.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderPhoneType.LocationFloat = New DevExpress.Utils.PointFloat(260.0!, 0.0!)
		Me.lblHeaderPhoneType.Name = "lblHeaderPhoneType"
		Me.lblHeaderPhoneType.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
		Me.lblHeaderPhoneType.Text = "Type"
		'
		'lblPhoneType
		'
		Me.lblPhoneType.LocationFloat = New DevExpress.Utils.PointFloat(260.0!, 0.0!)
		Me.lblPhoneType.Name = "lblPhoneType"
		Me.lblPhoneType.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
		Me.lblPhoneType.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PhoneType"))
		'
		'lblHeaderPhoneNo
		'
		Me.lblHeaderPhoneNo.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderPhoneNo.LocationFloat = New DevExpress.Utils.PointFloat(360.0!, 0.0!)
		Me.lblHeaderPhoneNo.Name = "lblHeaderPhoneNo"
		Me.lblHeaderPhoneNo.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
		Me.lblHeaderPhoneNo.Text = "Phone No"
		'
		'lblPhoneNo
		'
		Me.lblPhoneNo.LocationFloat = New DevExpress.Utils.PointFloat(360.0!, 0.0!)
		Me.lblPhoneNo.Name = "lblPhoneNo"
		Me.lblPhoneNo.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
		Me.lblPhoneNo.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PhoneNo"))
		'
		'lblHeaderPhoneExtension
		'
		Me.lblHeaderPhoneExtension.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderPhoneExtension.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 0.0!)
		Me.lblHeaderPhoneExtension.Name = "lblHeaderPhoneExtension"
		Me.lblHeaderPhoneExtension.SizeF = New System.Drawing.SizeF(60.0!, 23.0!)
		Me.lblHeaderPhoneExtension.Text = "Ext"
		'
		'lblPhoneExtension
		'
		Me.lblPhoneExtension.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 0.0!)
		Me.lblPhoneExtension.Name = "lblPhoneExtension"
		Me.lblPhoneExtension.SizeF = New System.Drawing.SizeF(60.0!, 23.0!)
		Me.lblPhoneExtension.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PhoneExtension"))
		'
		'lblHeaderPrimaryPhone
		'
		Me.lblHeaderPrimaryPhone.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderPrimaryPhone.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 0.0!)
		Me.lblHeaderPrimaryPhone.Name = "lblHeaderPrimaryPhone"
		Me.lblHeaderPrimaryPhone.SizeF = New System.Drawing.SizeF(90.0!, 23.0!)
		Me.lblHeaderPrimaryPhone.Text = "Primary"
		'
		'lblPrimaryPhone
		'
		Me.lblPrimaryPhone.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 0.0!)
		Me.lblPrimaryPhone.Name = "lblPrimaryPhone"
		Me.lblPrimaryPhone.SizeF = New System.Drawing.SizeF(90.0!, 23.0!)
		Me.lblPrimaryPhone.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrimaryPhone"))
		'
		'XrPageInfo1
		'
		Me.XrPageInfo1.Format = "Page {0} of {1}"
		Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 10.0!)
		Me.XrPageInfo1.Name = "XrPageInfo1"
		Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
		'
		'ClientPhoneReport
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
	Friend WithEvents lblHeaderLastName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblLastName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderFirstName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblFirstName As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderPhoneType As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblPhoneType As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderPhoneNo As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblPhoneNo As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderPhoneExtension As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblPhoneExtension As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderPrimaryPhone As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblPrimaryPhone As DevExpress.XtraReports.UI.XRLabel
End Class
End Namespace
