Namespace vellaLix.UI
Partial Class InvoiceTemplate
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Microsoft Visual Basic Designer
    'It can be modified using the Microsoft Visual Basic Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim ShapeRectangle5 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceTemplate))
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim ShapeRectangle2 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ToFromTable = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow37 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow26 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ClientFullName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow42 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ClientAddressLine1Value = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow45 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ClientAddressLine2Value = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow35 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ClientSuburbPostcode = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ItemCode = New DevExpress.XtraReports.UI.XRTableCell()
        Me.LocationPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableRow41 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferrerAddressLine2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAddressLine1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ItemDescriptionValue = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblInvoiceNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Arial12Bold = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrShape1 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Arial9 = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.LOGO_HERE = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable12 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow31 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferrerFullName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow29 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReferralPeriodRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReferralPeriodLabel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralDurationMonths = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralDate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.LOGO_TEXT = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ItemTotalAmount = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow38 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ItemQty = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemNettPrice = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemGSTAmount = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PracticeLocationEmail = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferrerSuburb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow39 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReferrerOrganisation = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable10 = New DevExpress.XtraReports.UI.XRTable()
        Me.lblABN = New DevExpress.XtraReports.UI.XRLabel()
        Me.PracticeLocationAddress1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReferrerAddressLine1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrRichText3 = New DevExpress.XtraReports.UI.XRRichText()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableRow33 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TotalAmountDue = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable9 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow27 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferrerProviderID = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PracticeLocationAddress2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PractitionerDetailsTable = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow34 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.PractitionerProviderNumberValue = New DevExpress.XtraReports.UI.XRTableCell()
        Me.InvoiceItemsTable = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrPanel4 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLocation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblProvider = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable7 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow19 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow40 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReferrerPostcode = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblAddressLine2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountPaid = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrTable11 = New DevExpress.XtraReports.UI.XRTable()
        Me.ReferralPeriodTable = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTable6 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTable8 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrShape3 = New DevExpress.XtraReports.UI.XRShape()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PractitionerFullNameValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.PracticeLocationFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.InvoiceIDValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.InvoiceDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.ABNValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape2 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow23 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrRichText1 = New DevExpress.XtraReports.UI.XRRichText()
        Me.Arial8 = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblClientFullName = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow43 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow44 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrPanel3 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Arial9Bold = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Arial8Italic = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Heading = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Logo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrRichText2 = New DevExpress.XtraReports.UI.XRRichText()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me.ToFromTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrRichText3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PractitionerDetailsTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceItemsTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralPeriodTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrRichText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrRichText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemLongDescription")})
        Me.XrTableCell20.Dpi = 254.0!
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell20.Text = "XrTableCell20"
        Me.XrTableCell20.Weight = 0.5059786028949025R
        '
        'ToFromTable
        '
        Me.ToFromTable.Dpi = 254.0!
        Me.ToFromTable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToFromTable.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 677.0!)
        Me.ToFromTable.Name = "ToFromTable"
        Me.ToFromTable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ToFromTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow37, Me.XrTableRow26, Me.XrTableRow42, Me.XrTableRow45, Me.XrTableRow35})
        Me.ToFromTable.SizeF = New System.Drawing.SizeF(1058.0!, 275.0!)
        Me.ToFromTable.StylePriority.UseFont = False
        Me.ToFromTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow37
        '
        Me.XrTableRow37.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xrTableCell4})
        Me.XrTableRow37.Dpi = 254.0!
        Me.XrTableRow37.Name = "XrTableRow37"
        Me.XrTableRow37.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow37.Weight = 0.2R
        '
        'xrTableCell4
        '
        Me.xrTableCell4.BackColor = System.Drawing.Color.Empty
        Me.xrTableCell4.Dpi = 254.0!
        Me.xrTableCell4.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.xrTableCell4.Name = "xrTableCell4"
        Me.xrTableCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrTableCell4.StyleName = "Arial12Bold"
        Me.xrTableCell4.StylePriority.UseBackColor = False
        Me.xrTableCell4.Text = "To:"
        Me.xrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.xrTableCell4.Weight = 1.0R
        '
        'XrTableRow26
        '
        Me.XrTableRow26.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ClientFullName})
        Me.XrTableRow26.Dpi = 254.0!
        Me.XrTableRow26.Name = "XrTableRow26"
        Me.XrTableRow26.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow26.Weight = 0.20363636363636364R
        '
        'ClientFullName
        '
        Me.ClientFullName.Dpi = 254.0!
        Me.ClientFullName.Name = "ClientFullName"
        Me.ClientFullName.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ClientFullName.StyleName = "Arial9"
        Me.ClientFullName.Text = "ClientFullName"
        Me.ClientFullName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ClientFullName.Weight = 1.0R
        '
        'XrTableRow42
        '
        Me.XrTableRow42.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ClientAddressLine1Value})
        Me.XrTableRow42.Dpi = 254.0!
        Me.XrTableRow42.Name = "XrTableRow42"
        Me.XrTableRow42.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow42.Weight = 0.20363636363636364R
        '
        'ClientAddressLine1Value
        '
        Me.ClientAddressLine1Value.Dpi = 254.0!
        Me.ClientAddressLine1Value.Name = "ClientAddressLine1Value"
        Me.ClientAddressLine1Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ClientAddressLine1Value.StyleName = "Arial9"
        Me.ClientAddressLine1Value.Text = "ClientAddressLine1Value"
        Me.ClientAddressLine1Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ClientAddressLine1Value.Weight = 1.0R
        '
        'XrTableRow45
        '
        Me.XrTableRow45.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ClientAddressLine2Value})
        Me.XrTableRow45.Dpi = 254.0!
        Me.XrTableRow45.Name = "XrTableRow45"
        Me.XrTableRow45.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow45.Weight = 0.20363636363636364R
        '
        'ClientAddressLine2Value
        '
        Me.ClientAddressLine2Value.Dpi = 254.0!
        Me.ClientAddressLine2Value.Name = "ClientAddressLine2Value"
        Me.ClientAddressLine2Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ClientAddressLine2Value.StyleName = "Arial9"
        Me.ClientAddressLine2Value.Text = "ClientAddressLine2Value"
        Me.ClientAddressLine2Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ClientAddressLine2Value.Weight = 1.0R
        '
        'XrTableRow35
        '
        Me.XrTableRow35.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ClientSuburbPostcode})
        Me.XrTableRow35.Dpi = 254.0!
        Me.XrTableRow35.Name = "XrTableRow35"
        Me.XrTableRow35.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow35.Weight = 0.1890909090909091R
        '
        'ClientSuburbPostcode
        '
        Me.ClientSuburbPostcode.Dpi = 254.0!
        Me.ClientSuburbPostcode.Name = "ClientSuburbPostcode"
        Me.ClientSuburbPostcode.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ClientSuburbPostcode.StyleName = "Arial9"
        Me.ClientSuburbPostcode.Text = "[Suburb] [Postcode]"
        Me.ClientSuburbPostcode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ClientSuburbPostcode.Weight = 1.0R
        '
        'XrLabel27
        '
        Me.XrLabel27.Dpi = 254.0!
        Me.XrLabel27.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 275.0!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(360.0!, 42.0!)
        Me.XrLabel27.StyleName = "Arial8Italic"
        Me.XrLabel27.Text = "Practitioner:"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell13.Text = "Total"
        Me.XrTableCell13.Weight = 0.2598684210526316R
        '
        'xrLabel8
        '
        Me.xrLabel8.Dpi = 254.0!
        Me.xrLabel8.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.xrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(1312.0!, 804.0!)
        Me.xrLabel8.Name = "xrLabel8"
        Me.xrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.xrLabel8.SizeF = New System.Drawing.SizeF(212.0!, 64.0!)
        Me.xrLabel8.StyleName = "Arial9Bold"
        Me.xrLabel8.StylePriority.UsePadding = False
        Me.xrLabel8.Text = "Invoice No:"
        Me.xrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel26
        '
        Me.XrLabel26.Dpi = 254.0!
        Me.XrLabel26.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 275.0!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(360.0!, 64.0!)
        Me.XrLabel26.StyleName = "Arial8Italic"
        Me.XrLabel26.Text = "Consulting Address:"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.Dpi = 254.0!
        Me.XrLabel22.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 106.0!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(487.0!, 64.0!)
        Me.XrLabel22.StyleName = "Arial9"
        Me.XrLabel22.Text = "PO Box 123"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ItemCode
        '
        Me.ItemCode.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemCode")})
        Me.ItemCode.Dpi = 254.0!
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemCode.StyleName = "Arial9"
        Me.ItemCode.Text = "ItemCode"
        Me.ItemCode.Weight = 0.11509229098805646R
        '
        'LocationPhone
        '
        Me.LocationPhone.Dpi = 254.0!
        Me.LocationPhone.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.LocationPhone.LocationFloat = New DevExpress.Utils.PointFloat(1336.0!, 508.0!)
        Me.LocationPhone.Name = "LocationPhone"
        Me.LocationPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LocationPhone.SizeF = New System.Drawing.SizeF(550.0!, 64.0!)
        Me.LocationPhone.StyleName = "Arial9Bold"
        Me.LocationPhone.StylePriority.UsePadding = False
        Me.LocationPhone.Text = "07 5550 0100"
        Me.LocationPhone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow41
        '
        Me.XrTableRow41.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell32, Me.ReferrerAddressLine2})
        Me.XrTableRow41.Dpi = 254.0!
        Me.XrTableRow41.Name = "XrTableRow41"
        Me.XrTableRow41.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow41.Weight = 1.0R
        '
        'XrTableCell32
        '
        Me.XrTableCell32.Dpi = 254.0!
        Me.XrTableCell32.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrTableCell32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell32.StyleName = "Arial8"
        Me.XrTableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell32.Weight = 0.40719910011248595R
        '
        'ReferrerAddressLine2
        '
        Me.ReferrerAddressLine2.Dpi = 254.0!
        Me.ReferrerAddressLine2.Name = "ReferrerAddressLine2"
        Me.ReferrerAddressLine2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerAddressLine2.StyleName = "Arial8"
        Me.ReferrerAddressLine2.Text = "ReferrerAddressLine2"
        Me.ReferrerAddressLine2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferrerAddressLine2.Weight = 0.592800899887514R
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.ForeColor = System.Drawing.Color.White
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(333.0!, 25.0!)
        Me.XrLabel1.Text = "Your Practice Name Here"
        '
        'lblAddressLine1
        '
        Me.lblAddressLine1.LocationFloat = New DevExpress.Utils.PointFloat(50.0!, 25.0!)
        Me.lblAddressLine1.Multiline = True
        Me.lblAddressLine1.Name = "lblAddressLine1"
        Me.lblAddressLine1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAddressLine1.SizeF = New System.Drawing.SizeF(308.0!, 25.0!)
        Me.lblAddressLine1.Text = "AddressLine1"
        '
        'ItemDescriptionValue
        '
        Me.ItemDescriptionValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemDescription")})
        Me.ItemDescriptionValue.Dpi = 254.0!
        Me.ItemDescriptionValue.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.ItemDescriptionValue.Name = "ItemDescriptionValue"
        Me.ItemDescriptionValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemDescriptionValue.StyleName = "Arial9"
        Me.ItemDescriptionValue.Text = "ItemDescriptionValue"
        Me.ItemDescriptionValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ItemDescriptionValue.Weight = 0.43159609120521175R
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.InvoiceID", "Invoice No: {0}")})
        Me.lblInvoiceNo.Dpi = 254.0!
        Me.lblInvoiceNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 508.0!)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblInvoiceNo.SizeF = New System.Drawing.SizeF(466.0!, 63.0!)
        Me.lblInvoiceNo.Text = "lblInvoiceNo"
        Me.lblInvoiceNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemTotal")})
        Me.XrLabel12.Dpi = 254.0!
        Me.XrLabel12.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 64.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(254.0!, 63.0!)
        XrSummary7.FormatString = "{0:c2}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel12.Summary = XrSummary7
        Me.XrLabel12.Text = "XrLabel12"
        '
        'XrLabel23
        '
        Me.XrLabel23.Dpi = 254.0!
        Me.XrLabel23.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 169.0!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(487.0!, 64.0!)
        Me.XrLabel23.StyleName = "Arial9"
        Me.XrLabel23.Text = "Sampletown ST 0000"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.Dpi = 254.0!
        Me.XrLabel17.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(1122.0!, 638.0!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(212.0!, 64.0!)
        Me.XrLabel17.StyleName = "Arial9Bold"
        Me.XrLabel17.StylePriority.UsePadding = False
        Me.XrLabel17.Text = "Email:"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Arial12Bold
        '
        Me.Arial12Bold.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arial12Bold.Name = "Arial12Bold"
        Me.Arial12Bold.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Dpi = 254.0!
        Me.XrTableCell17.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrTableCell17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell17.Name = "XrTableCell17"
        Me.XrTableCell17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell17.StyleName = "Arial8"
        Me.XrTableCell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell17.Weight = 0.40719910011248595R
        '
        'XrShape1
        '
        Me.XrShape1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrShape1.Dpi = 254.0!
        Me.XrShape1.LocationFloat = New DevExpress.Utils.PointFloat(1312.0!, 85.0!)
        Me.XrShape1.Name = "XrShape1"
        Me.XrShape1.Shape = ShapeRectangle5
        Me.XrShape1.SizeF = New System.Drawing.SizeF(572.0!, 169.0!)
        Me.XrShape1.StylePriority.UseBorders = False
        '
        'XrLabel25
        '
        Me.XrLabel25.Dpi = 254.0!
        Me.XrLabel25.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 42.0!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(360.0!, 64.0!)
        Me.XrLabel25.StyleName = "Arial8Italic"
        Me.XrLabel25.Text = "Mailing Address:"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Arial9
        '
        Me.Arial9.BackColor = System.Drawing.Color.Empty
        Me.Arial9.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Arial9.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Arial9.BorderWidth = 1.0!
        Me.Arial9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arial9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Arial9.Name = "Arial9"
        '
        'LOGO_HERE
        '
        Me.LOGO_HERE.Dpi = 254.0!
        Me.LOGO_HERE.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 42.0!)
        Me.LOGO_HERE.Name = "LOGO_HERE"
        Me.LOGO_HERE.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.LOGO_HERE.SizeF = New System.Drawing.SizeF(931.0!, 212.0!)
        Me.LOGO_HERE.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrLabel4
        '
        Me.XrLabel4.CanShrink = True
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrLabel4.Multiline = True
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(333.0!, 33.0!)
        Me.XrLabel4.Text = "Location Details - (to be autopopulated in the next version)"
        '
        'XrTable12
        '
        Me.XrTable12.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable12.Dpi = 254.0!
        Me.XrTable12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable12.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 381.0!)
        Me.XrTable12.Name = "XrTable12"
        Me.XrTable12.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable12.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow41})
        Me.XrTable12.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable12.StylePriority.UseFont = False
        Me.XrTable12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable4
        '
        Me.XrTable4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTable4.Dpi = 254.0!
        Me.XrTable4.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 0.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow13})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(1842.0!, 64.0!)
        Me.XrTable4.StyleName = "Arial9Bold"
        Me.XrTable4.StylePriority.UseBorders = False
        Me.XrTable4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell6, Me.XrTableCell1, Me.XrTableCell2, Me.XrTableCell3, Me.XrTableCell5, Me.XrTableCell8})
        Me.XrTableRow13.Dpi = 254.0!
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableRow13.Weight = 1.0R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Dpi = 254.0!
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell6.StylePriority.UseTextAlignment = False
        Me.XrTableCell6.Text = "Item No"
        Me.XrTableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell6.Weight = 0.12052117263843648R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.BackColor = System.Drawing.Color.Empty
        Me.XrTableCell1.Dpi = 254.0!
        Me.XrTableCell1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrTableCell1.StyleName = "Arial9Bold"
        Me.XrTableCell1.StylePriority.UsePadding = False
        Me.XrTableCell1.Text = "Service Type"
        Me.XrTableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell1.Weight = 0.4261672095548317R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.BackColor = System.Drawing.Color.Empty
        Me.XrTableCell2.Dpi = 254.0!
        Me.XrTableCell2.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrTableCell2.StyleName = "Arial9Bold"
        Me.XrTableCell2.StylePriority.UseBackColor = False
        Me.XrTableCell2.StylePriority.UsePadding = False
        Me.XrTableCell2.Text = "Date"
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell2.Weight = 0.07980456026058631R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.BackColor = System.Drawing.Color.Empty
        Me.XrTableCell3.Dpi = 254.0!
        Me.XrTableCell3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell3.StyleName = "Arial9Bold"
        Me.XrTableCell3.StylePriority.UseBackColor = False
        XrSummary3.FormatString = "{0:$0.00}"
        Me.XrTableCell3.Summary = XrSummary3
        Me.XrTableCell3.Text = "Fee"
        Me.XrTableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell3.Weight = 0.13246471226927253R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.BackColor = System.Drawing.Color.Empty
        Me.XrTableCell5.Dpi = 254.0!
        Me.XrTableCell5.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrTableCell5.StyleName = "Arial9Bold"
        Me.XrTableCell5.StylePriority.UseBackColor = False
        Me.XrTableCell5.StylePriority.UsePadding = False
        XrSummary2.FormatString = "{0:$0.00}"
        Me.XrTableCell5.Summary = XrSummary2
        Me.XrTableCell5.Text = "GST" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.XrTableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell5.Weight = 0.10749185667752444R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.BackColor = System.Drawing.Color.Empty
        Me.XrTableCell8.Dpi = 254.0!
        Me.XrTableCell8.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell8.StyleName = "Arial9Bold"
        Me.XrTableCell8.StylePriority.UseBackColor = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "Fee incl GST"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell8.Weight = 0.13355048859934854R
        '
        'XrTableRow31
        '
        Me.XrTableRow31.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell9, Me.ReferrerFullName})
        Me.XrTableRow31.Dpi = 254.0!
        Me.XrTableRow31.Name = "XrTableRow31"
        Me.XrTableRow31.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow31.Weight = 1.0R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Dpi = 254.0!
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell9.StyleName = "Arial8"
        Me.XrTableCell9.Text = "Referrer:"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell9.Weight = 0.40719910011248595R
        '
        'ReferrerFullName
        '
        Me.ReferrerFullName.Dpi = 254.0!
        Me.ReferrerFullName.Name = "ReferrerFullName"
        Me.ReferrerFullName.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerFullName.StyleName = "Arial8"
        Me.ReferrerFullName.Text = "ReferrerFullName"
        Me.ReferrerFullName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferrerFullName.Weight = 0.592800899887514R
        '
        'xrLabel20
        '
        Me.xrLabel20.Dpi = 254.0!
        Me.xrLabel20.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.xrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 169.0!)
        Me.xrLabel20.Name = "xrLabel20"
        Me.xrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel20.SizeF = New System.Drawing.SizeF(106.0!, 64.0!)
        Me.xrLabel20.StyleName = "Arial8"
        Me.xrLabel20.Text = "ABN:  "
        Me.xrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable2
        '
        Me.XrTable2.Dpi = 254.0!
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 64.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow29})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1588.0!, 64.0!)
        '
        'XrTableRow29
        '
        Me.XrTableRow29.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableRow29.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell24, Me.XrTableCell25, Me.XrTableCell26, Me.XrTableCell27})
        Me.XrTableRow29.Dpi = 254.0!
        Me.XrTableRow29.Name = "XrTableRow29"
        Me.XrTableRow29.Weight = 1.0R
        '
        'XrTableCell24
        '
        Me.XrTableCell24.Dpi = 254.0!
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell24.Text = "Description"
        Me.XrTableCell24.Weight = 0.5062972292191436R
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Dpi = 254.0!
        Me.XrTableCell25.Name = "XrTableCell25"
        Me.XrTableCell25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell25.Text = "Price"
        Me.XrTableCell25.Weight = 0.17380352644836272R
        '
        'XrTableCell26
        '
        Me.XrTableCell26.Dpi = 254.0!
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell26.Text = "Qty"
        Me.XrTableCell26.Weight = 0.15994962216624686R
        '
        'XrTableCell27
        '
        Me.XrTableCell27.Dpi = 254.0!
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell27.Text = "Total"
        Me.XrTableCell27.Weight = 0.15994962216624686R
        '
        'XrLabel31
        '
        Me.XrLabel31.Dpi = 254.0!
        Me.XrLabel31.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel31.LocationFloat = New DevExpress.Utils.PointFloat(635.0!, 275.0!)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel31.SizeF = New System.Drawing.SizeF(360.0!, 42.0!)
        Me.XrLabel31.StyleName = "Arial8Italic"
        Me.XrLabel31.Text = "Provider Number"
        Me.XrLabel31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReferralPeriodRow
        '
        Me.ReferralPeriodRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReferralPeriodLabel, Me.ReferralDurationMonths})
        Me.ReferralPeriodRow.Dpi = 254.0!
        Me.ReferralPeriodRow.Name = "ReferralPeriodRow"
        Me.ReferralPeriodRow.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ReferralPeriodRow.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferralPeriodRow.Weight = 1.0R
        '
        'ReferralPeriodLabel
        '
        Me.ReferralPeriodLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReferralPeriodLabel.Dpi = 254.0!
        Me.ReferralPeriodLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.ReferralPeriodLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReferralPeriodLabel.Name = "ReferralPeriodLabel"
        Me.ReferralPeriodLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferralPeriodLabel.StyleName = "Arial8"
        Me.ReferralPeriodLabel.Text = "Period of Referral (mths):"
        Me.ReferralPeriodLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferralPeriodLabel.Weight = 0.40719910011248595R
        '
        'ReferralDurationMonths
        '
        Me.ReferralDurationMonths.Dpi = 254.0!
        Me.ReferralDurationMonths.Name = "ReferralDurationMonths"
        Me.ReferralDurationMonths.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferralDurationMonths.StyleName = "Arial8"
        Me.ReferralDurationMonths.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferralDurationMonths.Weight = 0.592800899887514R
        '
        'ReferralDate
        '
        Me.ReferralDate.Dpi = 254.0!
        Me.ReferralDate.Name = "ReferralDate"
        Me.ReferralDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferralDate.StyleName = "Arial8"
        Me.ReferralDate.Text = "ReferralDate"
        Me.ReferralDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferralDate.Weight = 0.592800899887514R
        '
        'LOGO_TEXT
        '
        Me.LOGO_TEXT.Dpi = 254.0!
        Me.LOGO_TEXT.Font = New System.Drawing.Font("Tahoma", 30.0!)
        Me.LOGO_TEXT.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 64.0!)
        Me.LOGO_TEXT.Name = "LOGO_TEXT"
        Me.LOGO_TEXT.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LOGO_TEXT.SizeF = New System.Drawing.SizeF(910.0!, 106.0!)
        Me.LOGO_TEXT.StyleName = "Heading"
        Me.LOGO_TEXT.Text = "Practice Name Here"
        Me.LOGO_TEXT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Dpi = 254.0!
        Me.XrTableCell16.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell16.StyleName = "Arial9Bold"
        Me.XrTableCell16.Text = "Total Amount Due"
        Me.XrTableCell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell16.Weight = 0.8529253891572732R
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Dpi = 254.0!
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell15.StylePriority.UseTextAlignment = False
        Me.XrTableCell15.Text = "$0.00"
        Me.XrTableCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell15.Weight = 0.14707461084272677R
        '
        'lblDate
        '
        Me.lblDate.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.InvoiceDate", "Date: {0:dd/MM/yyyy}")})
        Me.lblDate.Dpi = 254.0!
        Me.lblDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(1122.0!, 508.0!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblDate.SizeF = New System.Drawing.SizeF(466.0!, 64.0!)
        Me.lblDate.Text = "lblDate"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'xrLabel18
        '
        Me.xrLabel18.Dpi = 254.0!
        Me.xrLabel18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(1312.0!, 870.0!)
        Me.xrLabel18.Name = "xrLabel18"
        Me.xrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.xrLabel18.SizeF = New System.Drawing.SizeF(127.0!, 64.0!)
        Me.xrLabel18.StyleName = "Arial9Bold"
        Me.xrLabel18.StylePriority.UsePadding = False
        Me.xrLabel18.Text = "Date:"
        Me.xrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ItemTotalAmount
        '
        Me.ItemTotalAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemTotal", "{0:$0.00}")})
        Me.ItemTotalAmount.Dpi = 254.0!
        Me.ItemTotalAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.ItemTotalAmount.Name = "ItemTotalAmount"
        Me.ItemTotalAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemTotalAmount.StyleName = "Arial9"
        Me.ItemTotalAmount.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:$0.00}"
        Me.ItemTotalAmount.Summary = XrSummary6
        Me.ItemTotalAmount.Text = "ItemTotalAmount"
        Me.ItemTotalAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemTotalAmount.Weight = 0.13192182410423453R
        '
        'XrTableRow38
        '
        Me.XrTableRow38.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemCode, Me.ItemDescriptionValue, Me.ItemQty, Me.ItemNettPrice, Me.ItemGSTAmount, Me.ItemTotalAmount})
        Me.XrTableRow38.Dpi = 254.0!
        Me.XrTableRow38.Name = "XrTableRow38"
        Me.XrTableRow38.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow38.Weight = 1.0R
        '
        'ItemQty
        '
        Me.ItemQty.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemQuantity")})
        Me.ItemQty.Dpi = 254.0!
        Me.ItemQty.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.ItemQty.Name = "ItemQty"
        Me.ItemQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemQty.StyleName = "Arial9"
        Me.ItemQty.Text = "ItemQty"
        Me.ItemQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ItemQty.Weight = 0.08143322475570032R
        '
        'ItemNettPrice
        '
        Me.ItemNettPrice.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemNettPrice", "{0:$0.00}")})
        Me.ItemNettPrice.Dpi = 254.0!
        Me.ItemNettPrice.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.ItemNettPrice.Name = "ItemNettPrice"
        Me.ItemNettPrice.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemNettPrice.StyleName = "Arial9"
        Me.ItemNettPrice.Text = "ItemNettPrice"
        Me.ItemNettPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ItemNettPrice.Weight = 0.13246471226927253R
        '
        'ItemGSTAmount
        '
        Me.ItemGSTAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemGSTAmount", "{0:$0.00}")})
        Me.ItemGSTAmount.Dpi = 254.0!
        Me.ItemGSTAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.ItemGSTAmount.Name = "ItemGSTAmount"
        Me.ItemGSTAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemGSTAmount.StyleName = "Arial9"
        XrSummary5.FormatString = "{0:$0.00}"
        Me.ItemGSTAmount.Summary = XrSummary5
        Me.ItemGSTAmount.Text = "ItemGSTAmount"
        Me.ItemGSTAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ItemGSTAmount.Weight = 0.10749185667752444R
        '
        'XrLabel10
        '
        Me.XrLabel10.Dpi = 254.0!
        Me.XrLabel10.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(423.0!, 64.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(868.0!, 64.0!)
        Me.XrLabel10.StyleName = "Arial9Bold"
        Me.XrLabel10.StylePriority.UsePadding = False
        Me.XrLabel10.Text = "Referral Details"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PracticeLocationEmail
        '
        Me.PracticeLocationEmail.Dpi = 254.0!
        Me.PracticeLocationEmail.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.PracticeLocationEmail.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 638.0!)
        Me.PracticeLocationEmail.Name = "PracticeLocationEmail"
        Me.PracticeLocationEmail.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PracticeLocationEmail.SizeF = New System.Drawing.SizeF(550.0!, 64.0!)
        Me.PracticeLocationEmail.StyleName = "Arial9"
        Me.PracticeLocationEmail.Text = "info@practice.example"
        Me.PracticeLocationEmail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel19
        '
        Me.XrLabel19.Dpi = 254.0!
        Me.XrLabel19.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(1122.0!, 572.0!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(212.0!, 64.0!)
        Me.XrLabel19.StyleName = "Arial9Bold"
        Me.XrLabel19.StylePriority.UsePadding = False
        Me.XrLabel19.Text = "Fax:"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel30
        '
        Me.XrLabel30.Dpi = 254.0!
        Me.XrLabel30.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 704.0!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(550.0!, 64.0!)
        Me.XrLabel30.StyleName = "Arial9"
        Me.XrLabel30.Text = "www.practice.example"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Dpi = 254.0!
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell14.StylePriority.UseTextAlignment = False
        Me.XrTableCell14.Text = "Amount Outstanding"
        Me.XrTableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell14.Weight = 0.8529253891572732R
        '
        'XrLabel15
        '
        Me.XrLabel15.Dpi = 254.0!
        Me.XrLabel15.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(1122.0!, 508.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(212.0!, 64.0!)
        Me.XrLabel15.StyleName = "Arial9Bold"
        Me.XrLabel15.StylePriority.UsePadding = False
        Me.XrLabel15.Text = "Phone:"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(42.0!, 23.0!)
        Me.XrLabel6.Text = "To:"
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell7.Text = "Description"
        Me.XrTableCell7.Weight = 0.6299342105263158R
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Dpi = 254.0!
        Me.XrTableCell28.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrTableCell28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell28.StyleName = "Arial8"
        Me.XrTableCell28.Text = "Address:"
        Me.XrTableCell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell28.Weight = 0.40719910011248595R
        '
        'ReferrerSuburb
        '
        Me.ReferrerSuburb.Dpi = 254.0!
        Me.ReferrerSuburb.Name = "ReferrerSuburb"
        Me.ReferrerSuburb.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerSuburb.StyleName = "Arial8"
        Me.ReferrerSuburb.Text = "ReferrerSuburb"
        Me.ReferrerSuburb.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferrerSuburb.Weight = 0.37682789651293586R
        '
        'XrTableRow39
        '
        Me.XrTableRow39.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell28, Me.ReferrerOrganisation})
        Me.XrTableRow39.Dpi = 254.0!
        Me.XrTableRow39.Name = "XrTableRow39"
        Me.XrTableRow39.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow39.Weight = 1.0R
        '
        'ReferrerOrganisation
        '
        Me.ReferrerOrganisation.Dpi = 254.0!
        Me.ReferrerOrganisation.Name = "ReferrerOrganisation"
        Me.ReferrerOrganisation.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerOrganisation.StyleName = "Arial8"
        Me.ReferrerOrganisation.Text = "ReferrerOrganisation"
        Me.ReferrerOrganisation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferrerOrganisation.Weight = 0.592800899887514R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell12.Dpi = 254.0!
        Me.XrTableCell12.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrTableCell12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell12.StyleName = "Arial8"
        Me.XrTableCell12.Text = "Date of Referral:"
        Me.XrTableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell12.Weight = 0.40719910011248595R
        '
        'XrTable10
        '
        Me.XrTable10.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable10.Dpi = 254.0!
        Me.XrTable10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable10.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 254.0!)
        Me.XrTable10.Name = "XrTable10"
        Me.XrTable10.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable10.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow39})
        Me.XrTable10.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable10.StylePriority.UseFont = False
        Me.XrTable10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblABN
        '
        Me.lblABN.Dpi = 254.0!
        Me.lblABN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblABN.LocationFloat = New DevExpress.Utils.PointFloat(1122.0!, 318.0!)
        Me.lblABN.Name = "lblABN"
        Me.lblABN.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblABN.SizeF = New System.Drawing.SizeF(466.0!, 64.0!)
        Me.lblABN.Text = "ABN: Your ABN"
        Me.lblABN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PracticeLocationAddress1
        '
        Me.PracticeLocationAddress1.Dpi = 254.0!
        Me.PracticeLocationAddress1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.PracticeLocationAddress1.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 339.0!)
        Me.PracticeLocationAddress1.Name = "PracticeLocationAddress1"
        Me.PracticeLocationAddress1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PracticeLocationAddress1.SizeF = New System.Drawing.SizeF(487.0!, 64.0!)
        Me.PracticeLocationAddress1.StyleName = "Arial9"
        Me.PracticeLocationAddress1.Text = "PracticeLocationAddress1"
        Me.PracticeLocationAddress1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell17, Me.ReferrerAddressLine1})
        Me.XrTableRow10.Dpi = 254.0!
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow10.Weight = 1.0R
        '
        'ReferrerAddressLine1
        '
        Me.ReferrerAddressLine1.Dpi = 254.0!
        Me.ReferrerAddressLine1.Name = "ReferrerAddressLine1"
        Me.ReferrerAddressLine1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerAddressLine1.StyleName = "Arial8"
        Me.ReferrerAddressLine1.Text = "ReferrerAddressLine1"
        Me.ReferrerAddressLine1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferrerAddressLine1.Weight = 0.592800899887514R
        '
        'XrRichText3
        '
        Me.XrRichText3.Dpi = 254.0!
        Me.XrRichText3.LocationFloat = New DevExpress.Utils.PointFloat(868.0!, 106.0!)
        Me.XrRichText3.Name = "XrRichText3"
        Me.XrRichText3.SerializableRtfString = resources.GetString("XrRichText3.SerializableRtfString")
        Me.XrRichText3.SizeF = New System.Drawing.SizeF(402.0!, 508.0!)
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(75.0!, 25.0!)
        Me.XrLabel9.Text = "Location:"
        '
        'XrTableRow33
        '
        Me.XrTableRow33.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell16, Me.TotalAmountDue})
        Me.XrTableRow33.Dpi = 254.0!
        Me.XrTableRow33.Name = "XrTableRow33"
        Me.XrTableRow33.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow33.Weight = 0.33157894736842103R
        '
        'TotalAmountDue
        '
        Me.TotalAmountDue.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.TotalAmountDue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemTotal", "{0:$0.00}")})
        Me.TotalAmountDue.Dpi = 254.0!
        Me.TotalAmountDue.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.TotalAmountDue.Name = "TotalAmountDue"
        Me.TotalAmountDue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalAmountDue.StyleName = "Arial9Bold"
        Me.TotalAmountDue.StylePriority.UseBorders = False
        Me.TotalAmountDue.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:$0.00}"
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.TotalAmountDue.Summary = XrSummary1
        Me.TotalAmountDue.Text = "InvoiceTotalAmount"
        Me.TotalAmountDue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalAmountDue.Weight = 0.14707461084272677R
        '
        'XrPanel1
        '
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4})
        Me.XrPanel1.Dpi = 254.0!
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(847.0!, 402.0!)
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(333.0!, 50.0!)
        Me.XrLabel2.Text = "Some text - perhaps your Name and accreditations"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 83.0!)
        Me.XrLabel3.Multiline = True
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(333.0!, 33.0!)
        Me.XrLabel3.Text = "Location Details - (to be autopopulated in the next version)"
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Dpi = 254.0!
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell18.StylePriority.UseTextAlignment = False
        Me.XrTableCell18.Text = "Amount Paid"
        Me.XrTableCell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell18.Weight = 0.8529253891572732R
        '
        'XrTable9
        '
        Me.XrTable9.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable9.Dpi = 254.0!
        Me.XrTable9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable9.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 318.0!)
        Me.XrTable9.Name = "XrTable9"
        Me.XrTable9.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable9.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow10})
        Me.XrTable9.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable9.StylePriority.UseFont = False
        Me.XrTable9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow27
        '
        Me.XrTableRow27.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell11, Me.ReferrerProviderID})
        Me.XrTableRow27.Dpi = 254.0!
        Me.XrTableRow27.Name = "XrTableRow27"
        Me.XrTableRow27.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow27.Weight = 1.0R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Dpi = 254.0!
        Me.XrTableCell11.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrTableCell11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell11.StyleName = "Arial8"
        Me.XrTableCell11.Text = "Provider Number:"
        Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell11.Weight = 0.40719910011248595R
        '
        'ReferrerProviderID
        '
        Me.ReferrerProviderID.Dpi = 254.0!
        Me.ReferrerProviderID.Name = "ReferrerProviderID"
        Me.ReferrerProviderID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerProviderID.StyleName = "Arial8"
        Me.ReferrerProviderID.Text = "ReferrerProviderID"
        Me.ReferrerProviderID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReferrerProviderID.Weight = 0.592800899887514R
        '
        'PracticeLocationAddress2
        '
        Me.PracticeLocationAddress2.Dpi = 254.0!
        Me.PracticeLocationAddress2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.PracticeLocationAddress2.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 405.0!)
        Me.PracticeLocationAddress2.Name = "PracticeLocationAddress2"
        Me.PracticeLocationAddress2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PracticeLocationAddress2.SizeF = New System.Drawing.SizeF(487.0!, 64.0!)
        Me.PracticeLocationAddress2.StyleName = "Arial9"
        Me.PracticeLocationAddress2.Text = "PracticeLocationAddress2"
        Me.PracticeLocationAddress2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PractitionerDetailsTable
        '
        Me.PractitionerDetailsTable.Dpi = 254.0!
        Me.PractitionerDetailsTable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PractitionerDetailsTable.LocationFloat = New DevExpress.Utils.PointFloat(677.0!, 318.0!)
        Me.PractitionerDetailsTable.Name = "PractitionerDetailsTable"
        Me.PractitionerDetailsTable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.PractitionerDetailsTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow34})
        Me.PractitionerDetailsTable.SizeF = New System.Drawing.SizeF(593.0!, 56.0!)
        Me.PractitionerDetailsTable.StylePriority.UseFont = False
        Me.PractitionerDetailsTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow34
        '
        Me.XrTableRow34.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.PractitionerProviderNumberValue})
        Me.XrTableRow34.Dpi = 254.0!
        Me.XrTableRow34.Name = "XrTableRow34"
        Me.XrTableRow34.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow34.Weight = 1.0R
        '
        'PractitionerProviderNumberValue
        '
        Me.PractitionerProviderNumberValue.Dpi = 254.0!
        Me.PractitionerProviderNumberValue.Name = "PractitionerProviderNumberValue"
        Me.PractitionerProviderNumberValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PractitionerProviderNumberValue.StyleName = "Arial8"
        Me.PractitionerProviderNumberValue.Text = "Provider Numbers:"
        Me.PractitionerProviderNumberValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.PractitionerProviderNumberValue.Weight = 1.0R
        '
        'InvoiceItemsTable
        '
        Me.InvoiceItemsTable.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.InvoiceItemsTable.Dpi = 254.0!
        Me.InvoiceItemsTable.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.InvoiceItemsTable.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 0.0!)
        Me.InvoiceItemsTable.Name = "InvoiceItemsTable"
        Me.InvoiceItemsTable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.InvoiceItemsTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow38})
        Me.InvoiceItemsTable.SizeF = New System.Drawing.SizeF(1842.0!, 64.0!)
        Me.InvoiceItemsTable.StyleName = "Arial9"
        Me.InvoiceItemsTable.StylePriority.UseBorders = False
        Me.InvoiceItemsTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell30
        '
        Me.XrTableCell30.Dpi = 254.0!
        Me.XrTableCell30.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrTableCell30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell30.Name = "XrTableCell30"
        Me.XrTableCell30.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell30.StyleName = "Arial8"
        Me.XrTableCell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell30.Weight = 0.40832395950506184R
        '
        'XrPanel4
        '
        Me.XrPanel4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrPanel4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.lblLocation, Me.lblProvider, Me.XrLabel9})
        Me.XrPanel4.Dpi = 254.0!
        Me.XrPanel4.LocationFloat = New DevExpress.Utils.PointFloat(974.0!, 593.0!)
        Me.XrPanel4.Name = "XrPanel4"
        Me.XrPanel4.SizeF = New System.Drawing.SizeF(614.0!, 191.0!)
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(75.0!, 25.0!)
        Me.XrLabel7.Text = "Provider:"
        '
        'lblLocation
        '
        Me.lblLocation.LocationFloat = New DevExpress.Utils.PointFloat(75.0!, 50.0!)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLocation.SizeF = New System.Drawing.SizeF(167.0!, 25.0!)
        Me.lblLocation.Text = "LocationName"
        '
        'lblProvider
        '
        Me.lblProvider.LocationFloat = New DevExpress.Utils.PointFloat(75.0!, 0.0!)
        Me.lblProvider.Name = "lblProvider"
        Me.lblProvider.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblProvider.SizeF = New System.Drawing.SizeF(167.0!, 25.0!)
        Me.lblProvider.Text = "ProviderName"
        '
        'XrTable7
        '
        Me.XrTable7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable7.Dpi = 254.0!
        Me.XrTable7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable7.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 193.0!)
        Me.XrTable7.Name = "XrTable7"
        Me.XrTable7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable7.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow27})
        Me.XrTable7.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable7.StylePriority.UseFont = False
        Me.XrTable7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow19
        '
        Me.XrTableRow19.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell12, Me.ReferralDate})
        Me.XrTableRow19.Dpi = 254.0!
        Me.XrTableRow19.Name = "XrTableRow19"
        Me.XrTableRow19.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow19.Weight = 1.0R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell10.Text = "Qty"
        Me.XrTableCell10.Weight = 0.11019736842105263R
        '
        'XrTableRow40
        '
        Me.XrTableRow40.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell30, Me.ReferrerSuburb, Me.ReferrerPostcode})
        Me.XrTableRow40.Dpi = 254.0!
        Me.XrTableRow40.Name = "XrTableRow40"
        Me.XrTableRow40.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableRow40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow40.Weight = 1.0R
        '
        'ReferrerPostcode
        '
        Me.ReferrerPostcode.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReferrerPostcode.Dpi = 254.0!
        Me.ReferrerPostcode.Name = "ReferrerPostcode"
        Me.ReferrerPostcode.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReferrerPostcode.StyleName = "Arial8"
        Me.ReferrerPostcode.StylePriority.UseBorders = False
        Me.ReferrerPostcode.Text = "ReferrerPostcode"
        Me.ReferrerPostcode.Weight = 0.21484814398200225R
        '
        'lblAddressLine2
        '
        Me.lblAddressLine2.LocationFloat = New DevExpress.Utils.PointFloat(50.0!, 50.0!)
        Me.lblAddressLine2.Name = "lblAddressLine2"
        Me.lblAddressLine2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAddressLine2.SizeF = New System.Drawing.SizeF(308.0!, 25.0!)
        Me.lblAddressLine2.Text = "AddressLine2"
        '
        'AmountPaid
        '
        Me.AmountPaid.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemTotal", "{0:$0.00}")})
        Me.AmountPaid.Dpi = 254.0!
        Me.AmountPaid.Name = "AmountPaid"
        Me.AmountPaid.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountPaid.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:$0.00}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.AmountPaid.Summary = XrSummary4
        Me.AmountPaid.Text = "AmountPaid"
        Me.AmountPaid.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.AmountPaid.Weight = 0.14707461084272677R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable12, Me.XrTable11, Me.XrTable10, Me.XrTable9, Me.ReferralPeriodTable, Me.XrLabel10, Me.XrTable6, Me.XrTable7, Me.XrTable8, Me.XrShape3})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 777.0!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable11
        '
        Me.XrTable11.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable11.Dpi = 254.0!
        Me.XrTable11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable11.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 444.0!)
        Me.XrTable11.Name = "XrTable11"
        Me.XrTable11.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable11.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow40})
        Me.XrTable11.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable11.StylePriority.UseFont = False
        Me.XrTable11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReferralPeriodTable
        '
        Me.ReferralPeriodTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ReferralPeriodTable.Dpi = 254.0!
        Me.ReferralPeriodTable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferralPeriodTable.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 593.0!)
        Me.ReferralPeriodTable.Name = "ReferralPeriodTable"
        Me.ReferralPeriodTable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ReferralPeriodTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ReferralPeriodRow})
        Me.ReferralPeriodTable.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.ReferralPeriodTable.StylePriority.UseFont = False
        Me.ReferralPeriodTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable6
        '
        Me.XrTable6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable6.Dpi = 254.0!
        Me.XrTable6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable6.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 529.0!)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow19})
        Me.XrTable6.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable6.StylePriority.UseFont = False
        Me.XrTable6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable8
        '
        Me.XrTable8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable8.Dpi = 254.0!
        Me.XrTable8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable8.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 127.0!)
        Me.XrTable8.Name = "XrTable8"
        Me.XrTable8.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable8.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow31})
        Me.XrTable8.SizeF = New System.Drawing.SizeF(889.0!, 64.0!)
        Me.XrTable8.StylePriority.UseFont = False
        Me.XrTable8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrShape3
        '
        Me.XrShape3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrShape3.Dpi = 254.0!
        Me.XrShape3.LocationFloat = New DevExpress.Utils.PointFloat(381.0!, 42.0!)
        Me.XrShape3.Name = "XrShape3"
        Me.XrShape3.Shape = ShapeRectangle2
        Me.XrShape3.SizeF = New System.Drawing.SizeF(1101.0!, 635.0!)
        Me.XrShape3.StylePriority.UseBorders = False
        '
        'ReportHeader
        '
        Me.ReportHeader.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PractitionerFullNameValue, Me.PractitionerDetailsTable, Me.XrLabel31, Me.XrLabel27, Me.XrLabel30, Me.PracticeLocationEmail, Me.PracticeLocationFax, Me.LocationPhone, Me.XrLabel26, Me.XrLabel25, Me.XrLabel23, Me.XrLabel22, Me.PracticeLocationAddress2, Me.PracticeLocationAddress1, Me.ToFromTable, Me.XrLabel19, Me.XrLabel17, Me.XrLabel16, Me.XrLabel15, Me.LOGO_TEXT, Me.xrLabel8, Me.InvoiceIDValue, Me.InvoiceDate, Me.xrLabel18, Me.ABNValue, Me.xrLabel20, Me.xrLabel21, Me.LOGO_HERE, Me.XrShape1, Me.XrShape2})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 952.0!
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ReportHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PractitionerFullNameValue
        '
        Me.PractitionerFullNameValue.Dpi = 254.0!
        Me.PractitionerFullNameValue.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.PractitionerFullNameValue.LocationFloat = New DevExpress.Utils.PointFloat(64.0!, 318.0!)
        Me.PractitionerFullNameValue.Name = "PractitionerFullNameValue"
        Me.PractitionerFullNameValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PractitionerFullNameValue.SizeF = New System.Drawing.SizeF(550.0!, 64.0!)
        Me.PractitionerFullNameValue.StyleName = "Arial8"
        Me.PractitionerFullNameValue.Text = "PractitionerName"
        Me.PractitionerFullNameValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PracticeLocationFax
        '
        Me.PracticeLocationFax.Dpi = 254.0!
        Me.PracticeLocationFax.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.PracticeLocationFax.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 572.0!)
        Me.PracticeLocationFax.Name = "PracticeLocationFax"
        Me.PracticeLocationFax.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PracticeLocationFax.SizeF = New System.Drawing.SizeF(550.0!, 64.0!)
        Me.PracticeLocationFax.StyleName = "Arial9"
        Me.PracticeLocationFax.Text = "07 5550 0101"
        Me.PracticeLocationFax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.Dpi = 254.0!
        Me.XrLabel16.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(1122.0!, 704.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(212.0!, 64.0!)
        Me.XrLabel16.StyleName = "Arial9Bold"
        Me.XrLabel16.StylePriority.UsePadding = False
        Me.XrLabel16.Text = "Web:"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'InvoiceIDValue
        '
        Me.InvoiceIDValue.Dpi = 254.0!
        Me.InvoiceIDValue.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.InvoiceIDValue.LocationFloat = New DevExpress.Utils.PointFloat(1545.0!, 804.0!)
        Me.InvoiceIDValue.Name = "InvoiceIDValue"
        Me.InvoiceIDValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.InvoiceIDValue.SizeF = New System.Drawing.SizeF(254.0!, 64.0!)
        Me.InvoiceIDValue.StyleName = "Arial9"
        Me.InvoiceIDValue.Text = "InvoiceID"
        Me.InvoiceIDValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'InvoiceDate
        '
        Me.InvoiceDate.Dpi = 254.0!
        Me.InvoiceDate.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.InvoiceDate.LocationFloat = New DevExpress.Utils.PointFloat(1545.0!, 870.0!)
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.InvoiceDate.SizeF = New System.Drawing.SizeF(254.0!, 64.0!)
        Me.InvoiceDate.StyleName = "Arial9"
        Me.InvoiceDate.Text = "InvoiceDate"
        Me.InvoiceDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ABNValue
        '
        Me.ABNValue.Dpi = 254.0!
        Me.ABNValue.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ABNValue.LocationFloat = New DevExpress.Utils.PointFloat(106.0!, 169.0!)
        Me.ABNValue.Name = "ABNValue"
        Me.ABNValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ABNValue.SizeF = New System.Drawing.SizeF(403.0!, 63.0!)
        Me.ABNValue.StyleName = "Arial8"
        Me.ABNValue.Text = "ABNValue"
        Me.ABNValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLabel21
        '
        Me.xrLabel21.Dpi = 254.0!
        Me.xrLabel21.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold)
        Me.xrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 508.0!)
        Me.xrLabel21.Name = "xrLabel21"
        Me.xrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel21.SizeF = New System.Drawing.SizeF(635.0!, 106.0!)
        Me.xrLabel21.StylePriority.UseFont = False
        Me.xrLabel21.Text = "Tax Invoice"
        Me.xrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrShape2
        '
        Me.XrShape2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrShape2.Dpi = 254.0!
        Me.XrShape2.LocationFloat = New DevExpress.Utils.PointFloat(1312.0!, 318.0!)
        Me.XrShape2.Name = "XrShape2"
        Me.XrShape2.Shape = ShapeRectangle1
        Me.XrShape2.SizeF = New System.Drawing.SizeF(572.0!, 169.0!)
        Me.XrShape2.StylePriority.UseBorders = False
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell14, Me.XrTableCell15})
        Me.XrTableRow14.Dpi = 254.0!
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Weight = 0.33157894736842103R
        '
        'XrLabel5
        '
        Me.XrLabel5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 402.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(1588.0!, 85.0!)
        Me.XrLabel5.Text = "TAX INVOICE"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3})
        Me.GroupHeader1.Dpi = 254.0!
        Me.GroupHeader1.HeightF = 63.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrTable3
        '
        Me.XrTable3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTable3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow23})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(608.0!, 25.0!)
        '
        'XrTableRow23
        '
        Me.XrTableRow23.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell7, Me.XrTableCell10, Me.XrTableCell13})
        Me.XrTableRow23.Name = "XrTableRow23"
        Me.XrTableRow23.Weight = 1.0R
        '
        'XrRichText1
        '
        Me.XrRichText1.Dpi = 254.0!
        Me.XrRichText1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 106.0!)
        Me.XrRichText1.Name = "XrRichText1"
        Me.XrRichText1.SerializableRtfString = resources.GetString("XrRichText1.SerializableRtfString")
        Me.XrRichText1.SizeF = New System.Drawing.SizeF(423.0!, 508.0!)
        '
        'Arial8
        '
        Me.Arial8.BackColor = System.Drawing.Color.Transparent
        Me.Arial8.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Arial8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Arial8.BorderWidth = 1.0!
        Me.Arial8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arial8.ForeColor = System.Drawing.Color.Black
        Me.Arial8.Name = "Arial8"
        '
        'Detail
        '
        Me.Detail.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.InvoiceItemsTable})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 64.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblClientFullName
        '
        Me.lblClientFullName.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ClientFirstLastName")})
        Me.lblClientFullName.LocationFloat = New DevExpress.Utils.PointFloat(50.0!, 0.0!)
        Me.lblClientFullName.Name = "lblClientFullName"
        Me.lblClientFullName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblClientFullName.SizeF = New System.Drawing.SizeF(308.0!, 25.0!)
        Me.lblClientFullName.Text = "lblClientFullName"
        '
        'XrTable1
        '
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow43})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1589.0!, 58.0!)
        '
        'XrTableRow43
        '
        Me.XrTableRow43.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell20, Me.XrTableCell21, Me.XrTableCell22, Me.XrTableCell23})
        Me.XrTableRow43.Dpi = 254.0!
        Me.XrTableRow43.Name = "XrTableRow43"
        Me.XrTableRow43.Weight = 1.0R
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemNettPrice", "{0:c2}")})
        Me.XrTableCell21.Dpi = 254.0!
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell21.Text = "XrTableCell21"
        Me.XrTableCell21.Weight = 0.1736941472624292R
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell22.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemQuantity")})
        Me.XrTableCell22.Dpi = 254.0!
        Me.XrTableCell22.Name = "XrTableCell22"
        Me.XrTableCell22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell22.Text = "XrTableCell22"
        Me.XrTableCell22.Weight = 0.1604782882315922R
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemTotal", "{0:c2}")})
        Me.XrTableCell23.Dpi = 254.0!
        Me.XrTableCell23.Name = "XrTableCell23"
        Me.XrTableCell23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrTableCell23.Text = "XrTableCell23"
        Me.XrTableCell23.Weight = 0.15984896161107615R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 193.0!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ReportFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable5
        '
        Me.XrTable5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTable5.Dpi = 254.0!
        Me.XrTable5.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.XrTable5.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 0.0!)
        Me.XrTable5.Name = "XrTable5"
        Me.XrTable5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow33, Me.XrTableRow44, Me.XrTableRow14})
        Me.XrTable5.SizeF = New System.Drawing.SizeF(1863.0!, 190.0!)
        Me.XrTable5.StyleName = "Arial9Bold"
        Me.XrTable5.StylePriority.UseBorders = False
        Me.XrTable5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow44
        '
        Me.XrTableRow44.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell18, Me.AmountPaid})
        Me.XrTableRow44.Dpi = 254.0!
        Me.XrTableRow44.Name = "XrTableRow44"
        Me.XrTableRow44.Weight = 0.3368421052631579R
        '
        'XrPanel3
        '
        Me.XrPanel3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrPanel3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6, Me.lblAddressLine2, Me.lblAddressLine1, Me.lblClientFullName})
        Me.XrPanel3.Dpi = 254.0!
        Me.XrPanel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 593.0!)
        Me.XrPanel3.Name = "XrPanel3"
        Me.XrPanel3.SizeF = New System.Drawing.SizeF(910.0!, 191.0!)
        '
        'XrLabel13
        '
        Me.XrLabel13.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrLabel13.Dpi = 254.0!
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1080.0!, 0.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(254.0!, 64.0!)
        Me.XrLabel13.Text = "GST Included"
        '
        'Arial9Bold
        '
        Me.Arial9Bold.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arial9Bold.Name = "Arial9Bold"
        Me.Arial9Bold.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        '
        'Arial8Italic
        '
        Me.Arial8Italic.BackColor = System.Drawing.Color.Empty
        Me.Arial8Italic.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Arial8Italic.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Arial8Italic.BorderWidth = 1.0!
        Me.Arial8Italic.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arial8Italic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Arial8Italic.Name = "Arial8Italic"
        '
        'XrLabel14
        '
        Me.XrLabel14.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel14.Dpi = 254.0!
        Me.XrLabel14.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(1080.0!, 64.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(254.0!, 63.0!)
        Me.XrLabel14.Text = "Invoice Total"
        '
        'XrLabel11
        '
        Me.XrLabel11.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "InvoicesItems.ItemGSTAmountTotal")})
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(1334.0!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(254.0!, 64.0!)
        XrSummary8.FormatString = "{0:c2}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel11.Summary = XrSummary8
        Me.XrLabel11.Text = "XrLabel11"
        '
        'Heading
        '
        Me.Heading.BackColor = System.Drawing.Color.Empty
        Me.Heading.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Heading.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Heading.BorderWidth = 1.0!
        Me.Heading.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Heading.ForeColor = System.Drawing.Color.Black
        Me.Heading.Name = "Heading"
        '
        'Logo
        '
        Me.Logo.Dpi = 254.0!
        Me.Logo.Image = CType(resources.GetObject("Logo.Image"), System.Drawing.Image)
        Me.Logo.LocationFloat = New DevExpress.Utils.PointFloat(1185.0!, 0.0!)
        Me.Logo.Name = "Logo"
        Me.Logo.SizeF = New System.Drawing.SizeF(395.0!, 254.0!)
        Me.Logo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'XrRichText2
        '
        Me.XrRichText2.Dpi = 254.0!
        Me.XrRichText2.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 106.0!)
        Me.XrRichText2.Name = "XrRichText2"
        Me.XrRichText2.SerializableRtfString = resources.GetString("XrRichText2.SerializableRtfString")
        Me.XrRichText2.SizeF = New System.Drawing.SizeF(403.0!, 508.0!)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Dpi = 254.0!
        Me.GroupFooter1.HeightF = 132.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable4})
        Me.GroupHeader2.Dpi = 254.0!
        Me.GroupHeader2.HeightF = 64.0!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.GroupHeader2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.Dpi = 254.0!
        Me.TopMarginBand1.HeightF = 99.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.Dpi = 254.0!
        Me.BottomMarginBand1.HeightF = 99.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'InvoiceTemplate
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.ReportHeader, Me.GroupHeader2, Me.ReportFooter, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.DataMember = "InvoicesItems"
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(99, 99, 99, 99)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.Heading, Me.Arial8, Me.Arial8Italic, Me.Arial9, Me.Arial9Bold, Me.Arial12Bold})
        Me.Version = "13.2"
        Me.Watermark.Font = New System.Drawing.Font("Verdana", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Watermark.ForeColor = System.Drawing.Color.LightGray
        Me.Watermark.Text = "Invoice"
        CType(Me.ToFromTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrRichText3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PractitionerDetailsTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceItemsTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralPeriodTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrRichText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrRichText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
End Namespace
