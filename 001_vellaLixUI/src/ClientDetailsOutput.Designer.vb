Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientDetailsOutput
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
		Me.lblHeaderField = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblField = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblHeaderValue = New DevExpress.XtraReports.UI.XRLabel()
		Me.lblValue = New DevExpress.XtraReports.UI.XRLabel()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblField, Me.lblValue})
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
		Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblHeaderField, Me.lblHeaderValue})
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
		Me.lblReportTitle.Text = "Client Details"
		'
		'lblCount
		'
		Me.lblCount.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 5.0!)
		Me.lblCount.Name = "lblCount"
		Me.lblCount.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
		Me.lblCount.Text = ""
		'
		'lblHeaderField
		'
		Me.lblHeaderField.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderField.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblHeaderField.Name = "lblHeaderField"
		Me.lblHeaderField.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
		Me.lblHeaderField.Text = "Detail"
		'
		'lblField
		'
		Me.lblField.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
		Me.lblField.Name = "lblField"
		Me.lblField.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
		Me.lblField.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Field"))
		'
		'lblHeaderValue
		'
		Me.lblHeaderValue.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
		Me.lblHeaderValue.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 0.0!)
		Me.lblHeaderValue.Name = "lblHeaderValue"
		Me.lblHeaderValue.SizeF = New System.Drawing.SizeF(450.0!, 23.0!)
		Me.lblHeaderValue.Text = ""
		'
		'lblValue
		'
		Me.lblValue.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 0.0!)
		Me.lblValue.Name = "lblValue"
		Me.lblValue.SizeF = New System.Drawing.SizeF(450.0!, 23.0!)
		Me.lblValue.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Value"))
		'
		'XrPageInfo1
		'
		Me.XrPageInfo1.Format = "Page {0} of {1}"
		Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 10.0!)
		Me.XrPageInfo1.Name = "XrPageInfo1"
		Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(200.0!, 23.0!)
		'
		'ClientDetailsOutput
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
	Friend WithEvents lblHeaderField As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblField As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblHeaderValue As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblValue As DevExpress.XtraReports.UI.XRLabel
End Class
End Namespace
