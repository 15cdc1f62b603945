Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatementOfAccount
  Inherits DevExpress.XtraReports.UI.XtraReport

  'XtraReport overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Report Designer
  Private components As System.ComponentModel.IContainer

  ' NOTE: The following procedure is required by the Report Designer
  ' It can be modified using the Report Designer.  
  ' Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
    Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
    Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.Title = New DevExpress.XtraReports.UI.XRControlStyle()
    Me.FieldCaption = New DevExpress.XtraReports.UI.XRControlStyle()
    Me.PageInfo = New DevExpress.XtraReports.UI.XRControlStyle()
    Me.DataField = New DevExpress.XtraReports.UI.XRControlStyle()
    Me.PageHeaderBand1 = New DevExpress.XtraReports.UI.PageHeaderBand()
    Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
    Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.PageFooterBand1 = New DevExpress.XtraReports.UI.PageFooterBand()
    Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
    Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
    Me.tblTrialAgedBalance = New DevExpress.XtraReports.UI.XRTable()
    Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.lbl030 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.lbl3160 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.lbl6190 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.lbl90Plus = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.txt030 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.txt3160 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.txt6190 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.txt90Plus = New DevExpress.XtraReports.UI.XRTableCell()
    Me.ReportHeaderBand1 = New DevExpress.XtraReports.UI.ReportHeaderBand()
    Me.lblClosingBal = New DevExpress.XtraReports.UI.XRLabel()
    Me.lblOpeningBal = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrPageInfo3 = New DevExpress.XtraReports.UI.XRPageInfo()
    Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
    Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.PracticeNameValue = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.PracticeLocationAddressLine1 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.PracticeLocationAddressLine2 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.PracticeLocationSuburb = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.PracticeLocationPhone = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow11 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.ABNValue = New DevExpress.XtraReports.UI.XRTableCell()
    Me.xrTable6 = New DevExpress.XtraReports.UI.XRTable()
    Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.ClientFirstLastName = New DevExpress.XtraReports.UI.XRTableCell()
    Me.xrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.xrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.ClientAddressLine1Value = New DevExpress.XtraReports.UI.XRTableCell()
    Me.xrTableRow12 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.xrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.ClientAddressLine2Value = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
    Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
    Me.ClientSuburbPostcode = New DevExpress.XtraReports.UI.XRTableCell()
    Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
    Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
    Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
    Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule()
    CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tblTrialAgedBalance, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.xrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail
    '
    Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
    Me.Detail.HeightF = 18.0!
    Me.Detail.Name = "Detail"
    Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
    Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrTable2
    '
    Me.XrTable2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
    Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(6.00001!, 0.0!)
    Me.XrTable2.Name = "XrTable2"
    Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
    Me.XrTable2.SizeF = New System.Drawing.SizeF(689.0!, 18.0!)
    '
    'XrTableRow2
    '
    Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2, Me.XrTableCell24, Me.XrTableCell4, Me.XrTableCell6, Me.XrTableCell8, Me.XrTableCell10, Me.XrTableCell12, Me.XrTableCell13})
    Me.XrTableRow2.Name = "XrTableRow2"
    Me.XrTableRow2.Weight = 1.0R
    '
    'XrTableCell2
    '
    Me.XrTableCell2.CanGrow = False
    Me.XrTableCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.GLTransactionDateTime", "{0:dd/MM/yyyy}")})
    Me.XrTableCell2.Name = "XrTableCell2"
    Me.XrTableCell2.StyleName = "DataField"
    Me.XrTableCell2.Weight = 38.719848965006752R
    '
    'XrTableCell24
    '
    Me.XrTableCell24.CanGrow = False
    Me.XrTableCell24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.TransactionType")})
    Me.XrTableCell24.Name = "XrTableCell24"
    Me.XrTableCell24.StyleName = "DataField"
    Me.XrTableCell24.Weight = 44.890583218268624R
    '
    'XrTableCell4
    '
    Me.XrTableCell4.CanGrow = False
    Me.XrTableCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.GLID")})
    Me.XrTableCell4.Name = "XrTableCell4"
    Me.XrTableCell4.StyleName = "DataField"
    Me.XrTableCell4.Weight = 25.690031123611163R
    '
    'XrTableCell6
    '
    Me.XrTableCell6.CanGrow = False
    Me.XrTableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.Debit", "{0:c}")})
    Me.XrTableCell6.Name = "XrTableCell6"
    Me.XrTableCell6.StyleName = "DataField"
    Me.XrTableCell6.Weight = 46.280172129327908R
    '
    'XrTableCell8
    '
    Me.XrTableCell8.CanGrow = False
    Me.XrTableCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.Gst", "{0:c}")})
    Me.XrTableCell8.Name = "XrTableCell8"
    Me.XrTableCell8.StyleName = "DataField"
    Me.XrTableCell8.Weight = 72.636861399746075R
    '
    'XrTableCell10
    '
    Me.XrTableCell10.CanGrow = False
    Me.XrTableCell10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.Credit", "{0:c}")})
    Me.XrTableCell10.Name = "XrTableCell10"
    Me.XrTableCell10.StyleName = "DataField"
    Me.XrTableCell10.Weight = 45.117771669119292R
    '
    'XrTableCell12
    '
    Me.XrTableCell12.CanGrow = False
    Me.XrTableCell12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.Amount")})
    Me.XrTableCell12.Name = "XrTableCell12"
    Me.XrTableCell12.StyleName = "DataField"
    Me.XrTableCell12.Visible = False
    Me.XrTableCell12.Weight = 0.74882075471697722R
    '
    'XrTableCell13
    '
    Me.XrTableCell13.CanGrow = False
    Me.XrTableCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vwStatement.Balance", "{0:c}")})
    Me.XrTableCell13.Name = "XrTableCell13"
    Me.XrTableCell13.StyleName = "DataField"
    Me.XrTableCell13.Text = "XrTableCell13"
    Me.XrTableCell13.Weight = 43.4159107402032R
    '
    'Title
    '
    Me.Title.BackColor = System.Drawing.Color.White
    Me.Title.BorderColor = System.Drawing.SystemColors.ControlText
    Me.Title.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.Title.BorderWidth = 1.0!
    Me.Title.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
    Me.Title.ForeColor = System.Drawing.Color.Teal
    Me.Title.Name = "Title"
    '
    'FieldCaption
    '
    Me.FieldCaption.BackColor = System.Drawing.Color.White
    Me.FieldCaption.BorderColor = System.Drawing.SystemColors.ControlText
    Me.FieldCaption.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
    Me.FieldCaption.BorderWidth = 1.0!
    Me.FieldCaption.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
    Me.FieldCaption.ForeColor = System.Drawing.Color.Black
    Me.FieldCaption.Name = "FieldCaption"
    Me.FieldCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'PageInfo
    '
    Me.PageInfo.BackColor = System.Drawing.Color.White
    Me.PageInfo.BorderColor = System.Drawing.SystemColors.ControlText
    Me.PageInfo.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.PageInfo.BorderWidth = 1.0!
    Me.PageInfo.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.PageInfo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.PageInfo.Name = "PageInfo"
    '
    'DataField
    '
    Me.DataField.BackColor = System.Drawing.Color.White
    Me.DataField.BorderColor = System.Drawing.SystemColors.ControlText
    Me.DataField.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.DataField.BorderWidth = 1.0!
    Me.DataField.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.DataField.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DataField.Name = "DataField"
    Me.DataField.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.DataField.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'PageHeaderBand1
    '
    Me.PageHeaderBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
    Me.PageHeaderBand1.HeightF = 36.0!
    Me.PageHeaderBand1.Name = "PageHeaderBand1"
    '
    'XrTable1
    '
    Me.XrTable1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
    Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(6.00001!, 0.0!)
    Me.XrTable1.Name = "XrTable1"
    Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
    Me.XrTable1.SizeF = New System.Drawing.SizeF(689.0!, 36.0!)
    '
    'XrTableRow1
    '
    Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1, Me.XrTableCell22, Me.XrTableCell3, Me.XrTableCell5, Me.XrTableCell7, Me.XrTableCell9, Me.XrTableCell11})
    Me.XrTableRow1.Name = "XrTableRow1"
    Me.XrTableRow1.Weight = 1.0R
    '
    'XrTableCell1
    '
    Me.XrTableCell1.CanGrow = False
    Me.XrTableCell1.Name = "XrTableCell1"
    Me.XrTableCell1.StyleName = "FieldCaption"
    Me.XrTableCell1.Text = "Date"
    Me.XrTableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell1.Weight = 38.719852480729192R
    '
    'XrTableCell22
    '
    Me.XrTableCell22.CanGrow = False
    Me.XrTableCell22.Name = "XrTableCell22"
    Me.XrTableCell22.StyleName = "FieldCaption"
    Me.XrTableCell22.StylePriority.UseTextAlignment = False
    Me.XrTableCell22.Text = "Type"
    Me.XrTableCell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell22.Weight = 44.890576186823739R
    '
    'XrTableCell3
    '
    Me.XrTableCell3.CanGrow = False
    Me.XrTableCell3.Name = "XrTableCell3"
    Me.XrTableCell3.StyleName = "FieldCaption"
    Me.XrTableCell3.Text = "No."
    Me.XrTableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell3.Weight = 25.690041670778488R
    '
    'XrTableCell5
    '
    Me.XrTableCell5.CanGrow = False
    Me.XrTableCell5.Name = "XrTableCell5"
    Me.XrTableCell5.StyleName = "FieldCaption"
    Me.XrTableCell5.Text = "Debit"
    Me.XrTableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell5.Weight = 46.280144003548371R
    '
    'XrTableCell7
    '
    Me.XrTableCell7.CanGrow = False
    Me.XrTableCell7.Name = "XrTableCell7"
    Me.XrTableCell7.StyleName = "FieldCaption"
    Me.XrTableCell7.Text = "GST on Purchase"
    Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell7.Weight = 72.636882494080738R
    '
    'XrTableCell9
    '
    Me.XrTableCell9.CanGrow = False
    Me.XrTableCell9.Name = "XrTableCell9"
    Me.XrTableCell9.StyleName = "FieldCaption"
    Me.XrTableCell9.Text = "Credit"
    Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell9.Weight = 45.943375802005488R
    '
    'XrTableCell11
    '
    Me.XrTableCell11.CanGrow = False
    Me.XrTableCell11.Name = "XrTableCell11"
    Me.XrTableCell11.StyleName = "FieldCaption"
    Me.XrTableCell11.Text = "Balance"
    Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    Me.XrTableCell11.Weight = 43.339127362033977R
    '
    'PageFooterBand1
    '
    Me.PageFooterBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.XrPageInfo2, Me.tblTrialAgedBalance})
    Me.PageFooterBand1.HeightF = 83.16667!
    Me.PageFooterBand1.Name = "PageFooterBand1"
    '
    'XrPageInfo1
    '
    Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(5.999939!, 60.16667!)
    Me.XrPageInfo1.Name = "XrPageInfo1"
    Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
    Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(313.0!, 23.0!)
    Me.XrPageInfo1.StyleName = "PageInfo"
    '
    'XrPageInfo2
    '
    Me.XrPageInfo2.Format = "Page {0} of {1}"
    Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(327.4168!, 60.16667!)
    Me.XrPageInfo2.Name = "XrPageInfo2"
    Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(363.9999!, 23.0!)
    Me.XrPageInfo2.StyleName = "PageInfo"
    Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
    '
    'tblTrialAgedBalance
    '
    Me.tblTrialAgedBalance.LocationFloat = New DevExpress.Utils.PointFloat(6.00001!, 0.0!)
    Me.tblTrialAgedBalance.Name = "tblTrialAgedBalance"
    Me.tblTrialAgedBalance.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow13, Me.XrTableRow14})
    Me.tblTrialAgedBalance.SizeF = New System.Drawing.SizeF(685.4167!, 54.16667!)
    '
    'XrTableRow13
    '
    Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lbl030, Me.lbl3160, Me.lbl6190, Me.lbl90Plus})
    Me.XrTableRow13.Name = "XrTableRow13"
    Me.XrTableRow13.StyleName = "FieldCaption"
    Me.XrTableRow13.Weight = 1.0R
    '
    'lbl030
    '
    Me.lbl030.Name = "lbl030"
    Me.lbl030.StylePriority.UseTextAlignment = False
    Me.lbl030.Text = "0-30 Days"
    Me.lbl030.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.lbl030.Weight = 0.73252305659541648R
    '
    'lbl3160
    '
    Me.lbl3160.Name = "lbl3160"
    Me.lbl3160.StylePriority.UseTextAlignment = False
    Me.lbl3160.Text = "31-60 Days"
    Me.lbl3160.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.lbl3160.Weight = 0.75075942573496202R
    '
    'lbl6190
    '
    Me.lbl6190.Name = "lbl6190"
    Me.lbl6190.StylePriority.UseTextAlignment = False
    Me.lbl6190.Text = "61-90 Days"
    Me.lbl6190.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.lbl6190.Weight = 0.79483309998239524R
    '
    'lbl90Plus
    '
    Me.lbl90Plus.Name = "lbl90Plus"
    Me.lbl90Plus.StylePriority.UseTextAlignment = False
    Me.lbl90Plus.Text = ">90 Days"
    Me.lbl90Plus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.lbl90Plus.Weight = 0.72188441768722627R
    '
    'XrTableRow14
    '
    Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.txt030, Me.txt3160, Me.txt6190, Me.txt90Plus})
    Me.XrTableRow14.Name = "XrTableRow14"
    Me.XrTableRow14.StyleName = "DataField"
    Me.XrTableRow14.Weight = 1.0R
    '
    'txt030
    '
    Me.txt030.Name = "txt030"
    Me.txt030.StylePriority.UseTextAlignment = False
    Me.txt030.Text = "0"
    Me.txt030.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.txt030.Weight = 0.73252278945066755R
    '
    'txt3160
    '
    Me.txt3160.Name = "txt3160"
    Me.txt3160.StylePriority.UseTextAlignment = False
    Me.txt3160.Text = "0"
    Me.txt3160.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.txt3160.Weight = 0.75075982645208525R
    '
    'txt6190
    '
    Me.txt6190.Name = "txt6190"
    Me.txt6190.StylePriority.UseTextAlignment = False
    Me.txt6190.Text = "0"
    Me.txt6190.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.txt6190.Weight = 0.79483289962383347R
    '
    'txt90Plus
    '
    Me.txt90Plus.Name = "txt90Plus"
    Me.txt90Plus.StylePriority.UseTextAlignment = False
    Me.txt90Plus.Text = "0"
    Me.txt90Plus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    Me.txt90Plus.Weight = 0.72188448447341355R
    '
    'ReportHeaderBand1
    '
    Me.ReportHeaderBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblClosingBal, Me.lblOpeningBal, Me.XrPageInfo3, Me.XrLabel2, Me.XrTable3, Me.xrTable6, Me.XrLabel1})
    Me.ReportHeaderBand1.HeightF = 261.0!
    Me.ReportHeaderBand1.Name = "ReportHeaderBand1"
    '
    'lblClosingBal
    '
    Me.lblClosingBal.LocationFloat = New DevExpress.Utils.PointFloat(354.7499!, 235.2401!)
    Me.lblClosingBal.Name = "lblClosingBal"
    Me.lblClosingBal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.lblClosingBal.SizeF = New System.Drawing.SizeF(340.25!, 23.0!)
    Me.lblClosingBal.StyleName = "FieldCaption"
    Me.lblClosingBal.Text = "Closing Balance"
    '
    'lblOpeningBal
    '
    Me.lblOpeningBal.LocationFloat = New DevExpress.Utils.PointFloat(9.999847!, 235.2401!)
    Me.lblOpeningBal.Name = "lblOpeningBal"
    Me.lblOpeningBal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.lblOpeningBal.SizeF = New System.Drawing.SizeF(309.0001!, 23.0!)
    Me.lblOpeningBal.StyleName = "FieldCaption"
    Me.lblOpeningBal.Text = "Opening Balance"
    '
    'XrPageInfo3
    '
    Me.XrPageInfo3.LocationFloat = New DevExpress.Utils.PointFloat(526.4861!, 10.00001!)
    Me.XrPageInfo3.Name = "XrPageInfo3"
    Me.XrPageInfo3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrPageInfo3.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
    Me.XrPageInfo3.SizeF = New System.Drawing.SizeF(168.5138!, 23.0!)
    Me.XrPageInfo3.StyleName = "DataField"
    Me.XrPageInfo3.StylePriority.UseTextAlignment = False
    Me.XrPageInfo3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XrLabel2
    '
    Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(472.3195!, 10.00001!)
    Me.XrLabel2.Name = "XrLabel2"
    Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel2.SizeF = New System.Drawing.SizeF(54.16669!, 23.0!)
    Me.XrLabel2.StyleName = "DataField"
    Me.XrLabel2.Text = "Printed"
    '
    'XrTable3
    '
    Me.XrTable3.Font = New System.Drawing.Font("Garamond", 12.0!)
    Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(354.7499!, 59.55117!)
    Me.XrTable3.Name = "XrTable3"
    Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6, Me.XrTableRow7, Me.XrTableRow8, Me.XrTableRow9, Me.XrTableRow10, Me.XrTableRow11})
    Me.XrTable3.SizeF = New System.Drawing.SizeF(340.2501!, 166.9291!)
    Me.XrTable3.StyleName = "DataField"
    '
    'XrTableRow6
    '
    Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell17, Me.PracticeNameValue})
    Me.XrTableRow6.Name = "XrTableRow6"
    Me.XrTableRow6.Weight = 0.24460431654676259R
    '
    'XrTableCell17
    '
    Me.XrTableCell17.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.XrTableCell17.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.XrTableCell17.Name = "XrTableCell17"
    Me.XrTableCell17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrTableCell17.StylePriority.UseBorders = False
    Me.XrTableCell17.StylePriority.UseFont = False
    Me.XrTableCell17.Text = "From:"
    Me.XrTableCell17.Weight = 0.17654356525655769R
    '
    'PracticeNameValue
    '
    Me.PracticeNameValue.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.PracticeNameValue.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.PracticeNameValue.Name = "PracticeNameValue"
    Me.PracticeNameValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.PracticeNameValue.StylePriority.UseBorders = False
    Me.PracticeNameValue.StylePriority.UseFont = False
    Me.PracticeNameValue.Weight = 0.82345643474344227R
    '
    'XrTableRow7
    '
    Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell19, Me.PracticeLocationAddressLine1})
    Me.XrTableRow7.Name = "XrTableRow7"
    Me.XrTableRow7.Weight = 0.24460431654676259R
    '
    'XrTableCell19
    '
    Me.XrTableCell19.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.XrTableCell19.Font = New System.Drawing.Font("Garamond", 12.0!, System.Drawing.FontStyle.Bold)
    Me.XrTableCell19.Name = "XrTableCell19"
    Me.XrTableCell19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrTableCell19.StylePriority.UseBorders = False
    Me.XrTableCell19.Weight = 0.17654356525655769R
    '
    'PracticeLocationAddressLine1
    '
    Me.PracticeLocationAddressLine1.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.PracticeLocationAddressLine1.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.PracticeLocationAddressLine1.Name = "PracticeLocationAddressLine1"
    Me.PracticeLocationAddressLine1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.PracticeLocationAddressLine1.StylePriority.UseBorders = False
    Me.PracticeLocationAddressLine1.StylePriority.UseFont = False
    Me.PracticeLocationAddressLine1.Weight = 0.82345643474344227R
    '
    'XrTableRow8
    '
    Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell21, Me.PracticeLocationAddressLine2})
    Me.XrTableRow8.Name = "XrTableRow8"
    Me.XrTableRow8.Weight = 0.24820143884892087R
    '
    'XrTableCell21
    '
    Me.XrTableCell21.Name = "XrTableCell21"
    Me.XrTableCell21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrTableCell21.Weight = 0.17654356707155509R
    '
    'PracticeLocationAddressLine2
    '
    Me.PracticeLocationAddressLine2.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.PracticeLocationAddressLine2.Name = "PracticeLocationAddressLine2"
    Me.PracticeLocationAddressLine2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.PracticeLocationAddressLine2.StylePriority.UseFont = False
    Me.PracticeLocationAddressLine2.Weight = 0.823456432928445R
    '
    'XrTableRow9
    '
    Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell23, Me.PracticeLocationSuburb})
    Me.XrTableRow9.Name = "XrTableRow9"
    Me.XrTableRow9.Weight = 0.26258992805755393R
    '
    'XrTableCell23
    '
    Me.XrTableCell23.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.XrTableCell23.Name = "XrTableCell23"
    Me.XrTableCell23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrTableCell23.StylePriority.UseBorders = False
    Me.XrTableCell23.Weight = 0.17654356525655769R
    '
    'PracticeLocationSuburb
    '
    Me.PracticeLocationSuburb.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.PracticeLocationSuburb.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.PracticeLocationSuburb.Name = "PracticeLocationSuburb"
    Me.PracticeLocationSuburb.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.PracticeLocationSuburb.StylePriority.UseBorders = False
    Me.PracticeLocationSuburb.StylePriority.UseFont = False
    Me.PracticeLocationSuburb.Weight = 0.82345643474344227R
    '
    'XrTableRow10
    '
    Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell18, Me.PracticeLocationPhone})
    Me.XrTableRow10.Name = "XrTableRow10"
    Me.XrTableRow10.Weight = 0.26258992805755393R
    '
    'XrTableCell18
    '
    Me.XrTableCell18.Name = "XrTableCell18"
    Me.XrTableCell18.Weight = 0.17654356525655769R
    '
    'PracticeLocationPhone
    '
    Me.PracticeLocationPhone.Name = "PracticeLocationPhone"
    Me.PracticeLocationPhone.StyleName = "DataField"
    Me.PracticeLocationPhone.StylePriority.UseBorders = False
    Me.PracticeLocationPhone.StylePriority.UseFont = False
    Me.PracticeLocationPhone.Weight = 0.82345643474344227R
    '
    'XrTableRow11
    '
    Me.XrTableRow11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell20, Me.ABNValue})
    Me.XrTableRow11.Name = "XrTableRow11"
    Me.XrTableRow11.Weight = 0.26258992805755393R
    '
    'XrTableCell20
    '
    Me.XrTableCell20.Name = "XrTableCell20"
    Me.XrTableCell20.Text = "ABN:"
    Me.XrTableCell20.Weight = 0.17654356525655769R
    '
    'ABNValue
    '
    Me.ABNValue.Name = "ABNValue"
    Me.ABNValue.Weight = 0.82345643474344227R
    '
    'xrTable6
    '
    Me.xrTable6.Font = New System.Drawing.Font("Garamond", 12.0!)
    Me.xrTable6.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 59.55117!)
    Me.xrTable6.Name = "xrTable6"
    Me.xrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3, Me.xrTableRow5, Me.xrTableRow12, Me.XrTableRow4})
    Me.xrTable6.SizeF = New System.Drawing.SizeF(309.0001!, 109.4488!)
    Me.xrTable6.StyleName = "DataField"
    '
    'XrTableRow3
    '
    Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell14, Me.ClientFirstLastName})
    Me.XrTableRow3.Name = "XrTableRow3"
    Me.XrTableRow3.Weight = 0.2446043165467626R
    '
    'XrTableCell14
    '
    Me.XrTableCell14.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.XrTableCell14.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.XrTableCell14.Name = "XrTableCell14"
    Me.XrTableCell14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrTableCell14.StylePriority.UseBorders = False
    Me.XrTableCell14.StylePriority.UseFont = False
    Me.XrTableCell14.Text = "To:"
    Me.XrTableCell14.Weight = 0.11923509561304838R
    '
    'ClientFirstLastName
    '
    Me.ClientFirstLastName.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.ClientFirstLastName.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.ClientFirstLastName.Name = "ClientFirstLastName"
    Me.ClientFirstLastName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.ClientFirstLastName.StylePriority.UseBorders = False
    Me.ClientFirstLastName.StylePriority.UseFont = False
    Me.ClientFirstLastName.Weight = 0.88076490438695172R
    '
    'xrTableRow5
    '
    Me.xrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xrTableCell29, Me.ClientAddressLine1Value})
    Me.xrTableRow5.Name = "xrTableRow5"
    Me.xrTableRow5.Weight = 0.2446043165467626R
    '
    'xrTableCell29
    '
    Me.xrTableCell29.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.xrTableCell29.Font = New System.Drawing.Font("Garamond", 12.0!, System.Drawing.FontStyle.Bold)
    Me.xrTableCell29.Name = "xrTableCell29"
    Me.xrTableCell29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.xrTableCell29.StylePriority.UseBorders = False
    Me.xrTableCell29.Weight = 0.11923509561304838R
    '
    'ClientAddressLine1Value
    '
    Me.ClientAddressLine1Value.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.ClientAddressLine1Value.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.ClientAddressLine1Value.Name = "ClientAddressLine1Value"
    Me.ClientAddressLine1Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.ClientAddressLine1Value.StylePriority.UseBorders = False
    Me.ClientAddressLine1Value.StylePriority.UseFont = False
    Me.ClientAddressLine1Value.Weight = 0.88076490438695172R
    '
    'xrTableRow12
    '
    Me.xrTableRow12.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xrTableCell15, Me.ClientAddressLine2Value})
    Me.xrTableRow12.Name = "xrTableRow12"
    Me.xrTableRow12.Weight = 0.24820143884892087R
    '
    'xrTableCell15
    '
    Me.xrTableCell15.Name = "xrTableCell15"
    Me.xrTableCell15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.xrTableCell15.Weight = 0.11923510977334194R
    '
    'ClientAddressLine2Value
    '
    Me.ClientAddressLine2Value.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.ClientAddressLine2Value.Name = "ClientAddressLine2Value"
    Me.ClientAddressLine2Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.ClientAddressLine2Value.StylePriority.UseFont = False
    Me.ClientAddressLine2Value.Weight = 0.88076489022665821R
    '
    'XrTableRow4
    '
    Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell16, Me.ClientSuburbPostcode})
    Me.XrTableRow4.Name = "XrTableRow4"
    Me.XrTableRow4.Weight = 0.26258992805755393R
    '
    'XrTableCell16
    '
    Me.XrTableCell16.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.XrTableCell16.Name = "XrTableCell16"
    Me.XrTableCell16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrTableCell16.StylePriority.UseBorders = False
    Me.XrTableCell16.Weight = 0.11923509561304838R
    '
    'ClientSuburbPostcode
    '
    Me.ClientSuburbPostcode.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.ClientSuburbPostcode.Font = New System.Drawing.Font("Century Gothic", 10.0!)
    Me.ClientSuburbPostcode.Name = "ClientSuburbPostcode"
    Me.ClientSuburbPostcode.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.ClientSuburbPostcode.StylePriority.UseBorders = False
    Me.ClientSuburbPostcode.StylePriority.UseFont = False
    Me.ClientSuburbPostcode.Weight = 0.88076490438695172R
    '
    'XrLabel1
    '
    Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(6.00001!, 6.00001!)
    Me.XrLabel1.Name = "XrLabel1"
    Me.XrLabel1.SizeF = New System.Drawing.SizeF(382.5844!, 43.0!)
    Me.XrLabel1.StyleName = "Title"
    Me.XrLabel1.Text = "Statement Of Account"
    '
    'TopMarginBand1
    '
    Me.TopMarginBand1.HeightF = 55.0!
    Me.TopMarginBand1.Name = "TopMarginBand1"
    '
    'BottomMarginBand1
    '
    Me.BottomMarginBand1.Name = "BottomMarginBand1"
    '
    'FormattingRule1
    '
    Me.FormattingRule1.Name = "FormattingRule1"
    '
    'StatementOfAccount
    '
    Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeaderBand1, Me.PageFooterBand1, Me.ReportHeaderBand1, Me.TopMarginBand1, Me.BottomMarginBand1})
    Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
    Me.Margins = New System.Drawing.Printing.Margins(64, 67, 55, 100)
    Me.PageHeight = 1169
    Me.PageWidth = 827
    Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.Title, Me.FieldCaption, Me.PageInfo, Me.DataField})
    Me.Version = "10.1"
    CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tblTrialAgedBalance, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.xrTable6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
  Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents Title As DevExpress.XtraReports.UI.XRControlStyle
  Friend WithEvents FieldCaption As DevExpress.XtraReports.UI.XRControlStyle
  Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRControlStyle
  Friend WithEvents DataField As DevExpress.XtraReports.UI.XRControlStyle
  Friend WithEvents PageHeaderBand1 As DevExpress.XtraReports.UI.PageHeaderBand
  Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
  Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents PageFooterBand1 As DevExpress.XtraReports.UI.PageFooterBand
  Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents ReportHeaderBand1 As DevExpress.XtraReports.UI.ReportHeaderBand
  Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
  Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
  Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
  Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents PracticeNameValue As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents PracticeLocationAddressLine1 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents PracticeLocationAddressLine2 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents PracticeLocationSuburb As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents PracticeLocationPhone As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents xrTable6 As DevExpress.XtraReports.UI.XRTable
  Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents ClientFirstLastName As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents xrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents xrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents ClientAddressLine1Value As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents xrTableRow12 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents xrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents ClientAddressLine2Value As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents ClientSuburbPostcode As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents ABNValue As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents lblClosingBal As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblOpeningBal As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrPageInfo3 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents tblTrialAgedBalance As DevExpress.XtraReports.UI.XRTable
  Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents lbl90Plus As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents lbl6190 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents lbl3160 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents lbl030 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
  Friend WithEvents txt90Plus As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents txt6190 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents txt3160 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents txt030 As DevExpress.XtraReports.UI.XRTableCell
  Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
End Class
End Namespace
