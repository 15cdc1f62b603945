Imports DevExpress.XtraReports.UI

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientManagementReport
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
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Title = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.pageFooterBand1 = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.pageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.pageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FieldCaption = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.table1 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Referrer = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralReason = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralDate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SessionsBooked = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalNoOfSessions = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SessionsRemaining = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UsedInCurrentYear = New DevExpress.XtraReports.UI.XRTableCell()
        Me.label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailBand1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.ActiveReferralsOnly = New DevExpress.XtraReports.UI.FormattingRule()
        Me.label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupHeaderBand2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReferralHeadingTable = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReferrerHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralReasonHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralDateHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SessionsBookedHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalNoOfSessionsHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SessionsRemainingHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UsedInCurrentYearHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.bottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.topMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.DataField = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.SmallDataField = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.SmallFieldCaption = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TotalAvailableHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalAvailable = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TotalSessionThisYearHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalSessionThisYear = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TotalNoOfAppointmentsHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalNoOfAppointments = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TaskTemplateName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TaskMessage = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TaskDateDue = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TasksOutstandingLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupFooter4 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.ClientApptDate = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter3 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.StartDate = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDate = New DevExpress.XtraReports.Parameters.Parameter()
        Me.IncompleteTasksOnly = New DevExpress.XtraReports.UI.FormattingRule()
        Me.ReferralNoHeading = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferralNo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.objectDataSource1 = New DevExpress.DataAccess.ObjectBinding.ObjectDataSource()
        CType(Me.table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralHeadingTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objectDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label2
        '
        Me.label2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PractitionerName")})
        Me.label2.Dpi = 254.0!
        Me.label2.LocationFloat = New DevExpress.Utils.PointFloat(15.24003!, 0.0!)
        Me.label2.Name = "label2"
        Me.label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label2.SizeF = New System.Drawing.SizeF(1878.759!, 91.44!)
        Me.label2.StyleName = "Title"
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.Transparent
        Me.Title.BorderColor = System.Drawing.Color.Black
        Me.Title.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Title.BorderWidth = 1.0!
        Me.Title.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Title.ForeColor = System.Drawing.Color.DarkGray
        Me.Title.Name = "Title"
        '
        'pageFooterBand1
        '
        Me.pageFooterBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pageInfo1, Me.pageInfo2})
        Me.pageFooterBand1.Dpi = 254.0!
        Me.pageFooterBand1.HeightF = 81.93751!
        Me.pageFooterBand1.Name = "pageFooterBand1"
        '
        'pageInfo1
        '
        Me.pageInfo1.Dpi = 254.0!
        Me.pageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(15.24!, 15.24!)
        Me.pageInfo1.Name = "pageInfo1"
        Me.pageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.pageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.pageInfo1.SizeF = New System.Drawing.SizeF(795.02!, 58.42001!)
        Me.pageInfo1.StyleName = "PageInfo"
        '
        'pageInfo2
        '
        Me.pageInfo2.Dpi = 254.0!
        Me.pageInfo2.Format = "Page {0} of {1}"
        Me.pageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(1073.98!, 15.24003!)
        Me.pageInfo2.Name = "pageInfo2"
        Me.pageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.pageInfo2.SizeF = New System.Drawing.SizeF(795.02!, 58.42!)
        Me.pageInfo2.StyleName = "PageInfo"
        Me.pageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FieldCaption
        '
        Me.FieldCaption.BackColor = System.Drawing.Color.Transparent
        Me.FieldCaption.BorderColor = System.Drawing.Color.Black
        Me.FieldCaption.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FieldCaption.BorderWidth = 1.0!
        Me.FieldCaption.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FieldCaption.ForeColor = System.Drawing.Color.Black
        Me.FieldCaption.Name = "FieldCaption"
        Me.FieldCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'table1
        '
        Me.table1.Dpi = 254.0!
        Me.table1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.table1.Name = "table1"
        Me.table1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow1})
        Me.table1.SizeF = New System.Drawing.SizeF(1893.999!, 63.5!)
        Me.table1.StyleName = "DataField"
        '
        'tableRow1
        '
        Me.tableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Referrer, Me.ReferralReason, Me.ReferralDate, Me.ReferralNo, Me.SessionsBooked, Me.TotalNoOfSessions, Me.SessionsRemaining, Me.UsedInCurrentYear})
        Me.tableRow1.Dpi = 254.0!
        Me.tableRow1.Name = "tableRow1"
        Me.tableRow1.Weight = 11.5R
        '
        'Referrer
        '
        Me.Referrer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.ReferrersReferrerFullName")})
        Me.Referrer.Dpi = 254.0!
        Me.Referrer.Name = "Referrer"
        Me.Referrer.Text = "Referrer"
        Me.Referrer.Weight = 0.66666666666666663R
        '
        'ReferralReason
        '
        Me.ReferralReason.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.ReferralReason.ReferralReason_")})
        Me.ReferralReason.Dpi = 254.0!
        Me.ReferralReason.Name = "ReferralReason"
        Me.ReferralReason.Weight = 0.66666666666666663R
        '
        'ReferralDate
        '
        Me.ReferralDate.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.ReferralDate", "{0:d/MM/yyyy}")})
        Me.ReferralDate.Dpi = 254.0!
        Me.ReferralDate.Name = "ReferralDate"
        Me.ReferralDate.Text = "ReferralDate"
        Me.ReferralDate.Weight = 0.66666666666666663R
        '
        'SessionsBooked
        '
        Me.SessionsBooked.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.EAPReferralQtyUsed")})
        Me.SessionsBooked.Dpi = 254.0!
        Me.SessionsBooked.Name = "SessionsBooked"
        Me.SessionsBooked.Text = "SessionsBooked"
        Me.SessionsBooked.Weight = 0.66666666666666663R
        '
        'TotalNoOfSessions
        '
        Me.TotalNoOfSessions.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.ReferralDurationNoOfVisits")})
        Me.TotalNoOfSessions.Dpi = 254.0!
        Me.TotalNoOfSessions.Name = "TotalNoOfSessions"
        Me.TotalNoOfSessions.Text = "TotalNoOfSessions"
        Me.TotalNoOfSessions.Weight = 0.66666666666666663R
        '
        'SessionsRemaining
        '
        Me.SessionsRemaining.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.EAPReferralQtyRemaining")})
        Me.SessionsRemaining.Dpi = 254.0!
        Me.SessionsRemaining.Name = "SessionsRemaining"
        Me.SessionsRemaining.Scripts.OnBeforePrint = "SessionsRemaining_BeforePrint"
        Me.SessionsRemaining.Weight = 0.66666666666666663R
        '
        'UsedInCurrentYear
        '
        Me.UsedInCurrentYear.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.AppointmentsThisYear")})
        Me.UsedInCurrentYear.Dpi = 254.0!
        Me.UsedInCurrentYear.Name = "UsedInCurrentYear"
        Me.UsedInCurrentYear.Weight = 0.66666666666666663R
        '
        'label3
        '
        Me.label3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.ClientFirstLastName")})
        Me.label3.Dpi = 254.0!
        Me.label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.label3.LocationFloat = New DevExpress.Utils.PointFloat(16.54179!, 0.0!)
        Me.label3.Name = "label3"
        Me.label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label3.SizeF = New System.Drawing.SizeF(629.8143!, 66.03998!)
        Me.label3.StyleName = "ClientApptDate"
        Me.label3.StylePriority.UseFont = False
        Me.label3.Text = "label3"
        '
        'detailBand1
        '
        Me.detailBand1.Dpi = 254.0!
        Me.detailBand1.HeightF = 0.0!
        Me.detailBand1.Name = "detailBand1"
        Me.detailBand1.StyleName = "DataField"
        '
        'ActiveReferralsOnly
        '
        Me.ActiveReferralsOnly.Condition = "[Client.Referrals.IsCurrentReferral]  == False"
        Me.ActiveReferralsOnly.Formatting.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ActiveReferralsOnly.Name = "ActiveReferralsOnly"
        '
        'label4
        '
        Me.label4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "AppointmentStartTime", "{0:dddd, d MMMM yyyy H:mm}")})
        Me.label4.Dpi = 254.0!
        Me.label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.label4.LocationFloat = New DevExpress.Utils.PointFloat(1247.041!, 0.0!)
        Me.label4.Name = "label4"
        Me.label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label4.SizeF = New System.Drawing.SizeF(646.9592!, 66.03998!)
        Me.label4.StyleName = "ClientApptDate"
        Me.label4.StylePriority.UseFont = False
        '
        'groupHeaderBand2
        '
        Me.groupHeaderBand2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel12, Me.XrLabel9, Me.XrLabel8, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.XrLabel2, Me.XrLabel1, Me.label5, Me.label3, Me.label4})
        Me.groupHeaderBand2.Dpi = 254.0!
        Me.groupHeaderBand2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("AppointmentStartTime", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.groupHeaderBand2.GroupUnion = DevExpress.XtraReports.UI.GroupUnion.WholePage
        Me.groupHeaderBand2.HeightF = 248.6111!
        Me.groupHeaderBand2.KeepTogether = True
        Me.groupHeaderBand2.Name = "groupHeaderBand2"
        '
        'XrLabel12
        '
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "AppointmentItemGUID.ItemDescription")})
        Me.XrLabel12.Dpi = 254.0!
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(1247.041!, 66.03998!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(646.9586!, 58.41999!)
        Me.XrLabel12.StyleName = "SmallDataField"
        Me.XrLabel12.Text = "XrLabel12"
        '
        'XrLabel9
        '
        Me.XrLabel9.Dpi = 254.0!
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(722.1616!, 68.05087!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(88.09839!, 55.87999!)
        Me.XrLabel9.StyleName = "SmallFieldCaption"
        Me.XrLabel9.Text = "Age"
        '
        'XrLabel8
        '
        Me.XrLabel8.Dpi = 254.0!
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(15.24003!, 68.57997!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(233.3171!, 55.35086!)
        Me.XrLabel8.StyleName = "SmallFieldCaption"
        Me.XrLabel8.Text = "Phone"
        '
        'XrLabel7
        '
        Me.XrLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.ClientAge")})
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(810.2599!, 68.57997!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(253.9999!, 55.88!)
        Me.XrLabel7.StyleName = "SmallDataField"
        '
        'XrLabel6
        '
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(573.1331!, 179.8109!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(233.3171!, 55.88!)
        Me.XrLabel6.StyleName = "SmallFieldCaption"
        Me.XrLabel6.Text = "Next appt."
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(15.24003!, 179.8109!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(233.3171!, 55.88!)
        Me.XrLabel5.StyleName = "SmallFieldCaption"
        Me.XrLabel5.Text = "First appt."
        '
        'XrLabel4
        '
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(15.24003!, 124.46!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(233.3171!, 55.35086!)
        Me.XrLabel4.StyleName = "SmallFieldCaption"
        Me.XrLabel4.Text = "Address"
        '
        'XrLabel3
        '
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.HomeAddress_SingleLine")})
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(248.5571!, 124.46!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(1645.442!, 55.35085!)
        Me.XrLabel3.StyleName = "SmallDataField"
        Me.XrLabel3.Text = "N/A"
        '
        'XrLabel2
        '
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NextAppointmentDate", "{0:dd/MM/yyyy HH:mm}")})
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(806.4501!, 179.8109!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(277.8881!, 55.88!)
        Me.XrLabel2.StyleName = "SmallDataField"
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.FirstAppointmentDate", "{0:dd/MM/yyyy HH:mm}")})
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(248.5571!, 179.8109!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(275.1667!, 55.88!)
        Me.XrLabel1.StyleName = "SmallDataField"
        '
        'label5
        '
        Me.label5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.PrimaryPhone")})
        Me.label5.Dpi = 254.0!
        Me.label5.LocationFloat = New DevExpress.Utils.PointFloat(248.5571!, 68.57997!)
        Me.label5.Name = "label5"
        Me.label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label5.SizeF = New System.Drawing.SizeF(473.6046!, 55.88!)
        Me.label5.StyleName = "SmallDataField"
        Me.label5.Text = "N/A"
        '
        'ReferralHeadingTable
        '
        Me.ReferralHeadingTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ReferralHeadingTable.Dpi = 254.0!
        Me.ReferralHeadingTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.ReferralHeadingTable.Name = "ReferralHeadingTable"
        Me.ReferralHeadingTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.ReferralHeadingTable.SizeF = New System.Drawing.SizeF(1893.999!, 137.59!)
        Me.ReferralHeadingTable.StyleName = "FieldCaption"
        Me.ReferralHeadingTable.StylePriority.UseBorders = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReferrerHeading, Me.ReferralReasonHeading, Me.ReferralDateHeading, Me.ReferralNoHeading, Me.SessionsBookedHeading, Me.TotalNoOfSessionsHeading, Me.SessionsRemainingHeading, Me.UsedInCurrentYearHeading})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'ReferrerHeading
        '
        Me.ReferrerHeading.Dpi = 254.0!
        Me.ReferrerHeading.Name = "ReferrerHeading"
        Me.ReferrerHeading.Text = "Referrer"
        Me.ReferrerHeading.Weight = 1.0R
        '
        'ReferralReasonHeading
        '
        Me.ReferralReasonHeading.Dpi = 254.0!
        Me.ReferralReasonHeading.Name = "ReferralReasonHeading"
        Me.ReferralReasonHeading.Text = "Referral Reason"
        Me.ReferralReasonHeading.Weight = 1.0R
        '
        'ReferralDateHeading
        '
        Me.ReferralDateHeading.Dpi = 254.0!
        Me.ReferralDateHeading.Name = "ReferralDateHeading"
        Me.ReferralDateHeading.Text = "Date of Referral"
        Me.ReferralDateHeading.Weight = 1.0R
        '
        'SessionsBookedHeading
        '
        Me.SessionsBookedHeading.Dpi = 254.0!
        Me.SessionsBookedHeading.Name = "SessionsBookedHeading"
        Me.SessionsBookedHeading.Text = "Sessions Booked"
        Me.SessionsBookedHeading.Weight = 1.0R
        '
        'TotalNoOfSessionsHeading
        '
        Me.TotalNoOfSessionsHeading.Dpi = 254.0!
        Me.TotalNoOfSessionsHeading.Multiline = True
        Me.TotalNoOfSessionsHeading.Name = "TotalNoOfSessionsHeading"
        Me.TotalNoOfSessionsHeading.Text = "Total no. of sessions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on care plan"
        Me.TotalNoOfSessionsHeading.Weight = 1.0R
        '
        'SessionsRemainingHeading
        '
        Me.SessionsRemainingHeading.Dpi = 254.0!
        Me.SessionsRemainingHeading.Name = "SessionsRemainingHeading"
        Me.SessionsRemainingHeading.Text = "Sessions Remaining"
        Me.SessionsRemainingHeading.Weight = 1.0R
        '
        'UsedInCurrentYearHeading
        '
        Me.UsedInCurrentYearHeading.Dpi = 254.0!
        Me.UsedInCurrentYearHeading.Name = "UsedInCurrentYearHeading"
        Me.UsedInCurrentYearHeading.Text = "Used in current year"
        Me.UsedInCurrentYearHeading.Weight = 1.0R
        '
        'bottomMarginBand1
        '
        Me.bottomMarginBand1.Dpi = 254.0!
        Me.bottomMarginBand1.HeightF = 90.0!
        Me.bottomMarginBand1.Name = "bottomMarginBand1"
        '
        'topMarginBand1
        '
        Me.topMarginBand1.Dpi = 254.0!
        Me.topMarginBand1.HeightF = 90.0!
        Me.topMarginBand1.Name = "topMarginBand1"
        '
        'DataField
        '
        Me.DataField.BackColor = System.Drawing.Color.Transparent
        Me.DataField.BorderColor = System.Drawing.Color.Black
        Me.DataField.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DataField.BorderWidth = 1.0!
        Me.DataField.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DataField.ForeColor = System.Drawing.Color.Black
        Me.DataField.Name = "DataField"
        Me.DataField.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DataField.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageInfo
        '
        Me.PageInfo.BackColor = System.Drawing.Color.Transparent
        Me.PageInfo.BorderColor = System.Drawing.Color.Black
        Me.PageInfo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageInfo.BorderWidth = 1.0!
        Me.PageInfo.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.PageInfo.ForeColor = System.Drawing.Color.Black
        Me.PageInfo.Name = "PageInfo"
        '
        'SmallDataField
        '
        Me.SmallDataField.BackColor = System.Drawing.Color.Transparent
        Me.SmallDataField.BorderColor = System.Drawing.Color.Black
        Me.SmallDataField.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SmallDataField.BorderWidth = 1.0!
        Me.SmallDataField.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.SmallDataField.ForeColor = System.Drawing.Color.Black
        Me.SmallDataField.Name = "SmallDataField"
        Me.SmallDataField.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SmallDataField.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SmallFieldCaption
        '
        Me.SmallFieldCaption.BackColor = System.Drawing.Color.Transparent
        Me.SmallFieldCaption.BorderColor = System.Drawing.Color.Black
        Me.SmallFieldCaption.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SmallFieldCaption.BorderWidth = 1.0!
        Me.SmallFieldCaption.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SmallFieldCaption.ForeColor = System.Drawing.Color.Black
        Me.SmallFieldCaption.Name = "SmallFieldCaption"
        Me.SmallFieldCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.Dpi = 254.0!
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 3.892527!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(486.8333!, 58.42!)
        Me.XrLabel10.StyleName = "ClientApptDate"
        Me.XrLabel10.Text = "Notes"
        '
        'XrLine2
        '
        Me.XrLine2.Dpi = 254.0!
        Me.XrLine2.ForeColor = System.Drawing.Color.DimGray
        Me.XrLine2.LineWidth = 3
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 229.0001!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(1893.999!, 10.97914!)
        Me.XrLine2.StylePriority.UseForeColor = False
        '
        'XrLabel11
        '
        Me.XrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 62.31257!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(1074.208!, 166.6875!)
        Me.XrLabel11.StylePriority.UseBorders = False
        '
        'XrTable1
        '
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(1292.999!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2, Me.XrTableRow3, Me.XrTableRow4})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(601.0006!, 190.5!)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TotalAvailableHeading, Me.TotalAvailable})
        Me.XrTableRow2.Dpi = 254.0!
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'TotalAvailableHeading
        '
        Me.TotalAvailableHeading.Dpi = 254.0!
        Me.TotalAvailableHeading.Name = "TotalAvailableHeading"
        Me.TotalAvailableHeading.StyleName = "FieldCaption"
        Me.TotalAvailableHeading.Text = "Total Available"
        Me.TotalAvailableHeading.Weight = 1.4548504585864042R
        '
        'TotalAvailable
        '
        Me.TotalAvailable.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.EAPReferralQtyRemaining")})
        Me.TotalAvailable.Dpi = 254.0!
        Me.TotalAvailable.Name = "TotalAvailable"
        Me.TotalAvailable.StyleName = "DataField"
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalAvailable.Summary = XrSummary1
        Me.TotalAvailable.Weight = 0.94395491897653438R
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TotalSessionThisYearHeading, Me.TotalSessionThisYear})
        Me.XrTableRow3.Dpi = 254.0!
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'TotalSessionThisYearHeading
        '
        Me.TotalSessionThisYearHeading.Dpi = 254.0!
        Me.TotalSessionThisYearHeading.Name = "TotalSessionThisYearHeading"
        Me.TotalSessionThisYearHeading.StyleName = "FieldCaption"
        Me.TotalSessionThisYearHeading.Text = "Total Sessions (yr)"
        Me.TotalSessionThisYearHeading.Weight = 1.4548504585864042R
        '
        'TotalSessionThisYear
        '
        Me.TotalSessionThisYear.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.AppointmentsAttendedThisYear")})
        Me.TotalSessionThisYear.Dpi = 254.0!
        Me.TotalSessionThisYear.Name = "TotalSessionThisYear"
        Me.TotalSessionThisYear.StyleName = "DataField"
        Me.TotalSessionThisYear.Weight = 0.94395491897653438R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TotalNoOfAppointmentsHeading, Me.TotalNoOfAppointments})
        Me.XrTableRow4.Dpi = 254.0!
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'TotalNoOfAppointmentsHeading
        '
        Me.TotalNoOfAppointmentsHeading.Dpi = 254.0!
        Me.TotalNoOfAppointmentsHeading.Name = "TotalNoOfAppointmentsHeading"
        Me.TotalNoOfAppointmentsHeading.StyleName = "FieldCaption"
        Me.TotalNoOfAppointmentsHeading.Text = "Total Appointments"
        Me.TotalNoOfAppointmentsHeading.Weight = 1.4548504585864042R
        '
        'TotalNoOfAppointments
        '
        Me.TotalNoOfAppointments.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.AppointmentsAttended")})
        Me.TotalNoOfAppointments.Dpi = 254.0!
        Me.TotalNoOfAppointments.Name = "TotalNoOfAppointments"
        Me.TotalNoOfAppointments.StyleName = "DataField"
        Me.TotalNoOfAppointments.Weight = 0.94395491897653438R
        '
        'XrTable2
        '
        Me.XrTable2.Dpi = 254.0!
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1064.26!, 63.5!)
        Me.XrTable2.StyleName = "SmallDataField"
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TaskTemplateName, Me.TaskMessage, Me.TaskDateDue})
        Me.XrTableRow5.Dpi = 254.0!
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 0.56790123456790127R
        '
        'TaskTemplateName
        '
        Me.TaskTemplateName.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Task.TaskTemplate.Name")})
        Me.TaskTemplateName.Dpi = 254.0!
        Me.TaskTemplateName.Name = "TaskTemplateName"
        Me.TaskTemplateName.Text = "TaskTemplateName"
        Me.TaskTemplateName.Weight = 0.25435024403206136R
        '
        'TaskMessage
        '
        Me.TaskMessage.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Task.Message")})
        Me.TaskMessage.Dpi = 254.0!
        Me.TaskMessage.Name = "TaskMessage"
        Me.TaskMessage.Text = "TaskMessage"
        Me.TaskMessage.Weight = 0.36945932055291858R
        '
        'TaskDateDue
        '
        Me.TaskDateDue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Task.DateDue", "{0:d/MM/yyyy}")})
        Me.TaskDateDue.Dpi = 254.0!
        Me.TaskDateDue.Name = "TaskDateDue"
        Me.TaskDateDue.Text = "TaskDateDue"
        Me.TaskDateDue.Weight = 0.19942245525052935R
        '
        'TasksOutstandingLabel
        '
        Me.TasksOutstandingLabel.Dpi = 254.0!
        Me.TasksOutstandingLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 127.0!)
        Me.TasksOutstandingLabel.Name = "TasksOutstandingLabel"
        Me.TasksOutstandingLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TasksOutstandingLabel.SizeF = New System.Drawing.SizeF(486.8333!, 58.42!)
        Me.TasksOutstandingLabel.StyleName = "ClientApptDate"
        Me.TasksOutstandingLabel.Text = "Tasks Outstanding"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.label2})
        Me.GroupHeader2.Dpi = 254.0!
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("PractitionerName", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.GroupUnion = DevExpress.XtraReports.UI.GroupUnion.WithFirstDetail
        Me.GroupHeader2.HeightF = 142.875!
        Me.GroupHeader2.Level = 1
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'XrLine1
        '
        Me.XrLine1.Dpi = 254.0!
        Me.XrLine1.LineWidth = 3
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 121.5104!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(1893.999!, 10.97914!)
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter4})
        Me.DetailReport.DataMember = "Client.Task"
        Me.DetailReport.DataSource = Me.objectDataSource1
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.FilterString = "[Completed] = False And [IsSMSReply] = False"
        Me.DetailReport.Level = 1
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 63.5!
        Me.Detail.Name = "Detail"
        '
        'GroupFooter4
        '
        Me.GroupFooter4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel10, Me.XrLine2, Me.XrLabel11})
        Me.GroupFooter4.Dpi = 254.0!
        Me.GroupFooter4.HeightF = 254.0!
        Me.GroupFooter4.Name = "GroupFooter4"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Dpi = 254.0!
        Me.GroupFooter2.HeightF = 0.0!
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.GroupFooter2.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBandExceptFirstEntry
        '
        'ClientApptDate
        '
        Me.ClientApptDate.BackColor = System.Drawing.Color.Transparent
        Me.ClientApptDate.BorderColor = System.Drawing.Color.Black
        Me.ClientApptDate.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ClientApptDate.BorderWidth = 1.0!
        Me.ClientApptDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientApptDate.ForeColor = System.Drawing.Color.DimGray
        Me.ClientApptDate.Name = "ClientApptDate"
        Me.ClientApptDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.GroupHeader3, Me.GroupFooter3})
        Me.DetailReport1.DataMember = "Client.Referrals"
        Me.DetailReport1.DataSource = Me.objectDataSource1
        Me.DetailReport1.Dpi = 254.0!
        Me.DetailReport1.FilterString = "[IsCurrentReferral] = True"
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table1})
        Me.Detail1.Dpi = 254.0!
        Me.Detail1.HeightF = 63.5!
        Me.Detail1.Name = "Detail1"
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReferralHeadingTable})
        Me.GroupHeader3.Dpi = 254.0!
        Me.GroupHeader3.HeightF = 137.5918!
        Me.GroupHeader3.Name = "GroupHeader3"
        '
        'GroupFooter3
        '
        Me.GroupFooter3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TasksOutstandingLabel, Me.XrTable1})
        Me.GroupFooter3.Dpi = 254.0!
        Me.GroupFooter3.HeightF = 190.5!
        Me.GroupFooter3.Name = "GroupFooter3"
        '
        'StartDate
        '
        Me.StartDate.Description = "Start Date"
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Type = GetType(Date)
        '
        'EndDate
        '
        Me.EndDate.Description = "End Date"
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Type = GetType(Date)
        '
        'IncompleteTasksOnly
        '
        Me.IncompleteTasksOnly.Condition = "[Client.Task.Completed] == False Or [Client.Task.IsSMSReply] == True"
        Me.IncompleteTasksOnly.Formatting.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.IncompleteTasksOnly.Name = "IncompleteTasksOnly"
        '
        'ReferralNoHeading
        '
        Me.ReferralNoHeading.Dpi = 254.0!
        Me.ReferralNoHeading.Name = "ReferralNoHeading"
        Me.ReferralNoHeading.Text = "Referral No."
        Me.ReferralNoHeading.Weight = 1.0R
        '
        'ReferralNo
        '
        Me.ReferralNo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Client.Referrals.EAPReferralNumber")})
        Me.ReferralNo.Dpi = 254.0!
        Me.ReferralNo.Name = "ReferralNo"
        Me.ReferralNo.Weight = 0.66666666666666663R
        '
        'objectDataSource1
        '
        Me.objectDataSource1.DataMember = ""
        Me.objectDataSource1.DataSource = GetType(vellaLix.Data.Appointments)
        Me.objectDataSource1.Name = "objectDataSource1"
        '
        'ClientManagementReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.topMarginBand1, Me.detailBand1, Me.bottomMarginBand1, Me.groupHeaderBand2, Me.pageFooterBand1, Me.GroupHeader2, Me.DetailReport, Me.GroupFooter2, Me.DetailReport1})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.objectDataSource1})
        Me.DataSource = Me.objectDataSource1
        Me.Dpi = 254.0!
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.ActiveReferralsOnly, Me.IncompleteTasksOnly})
        Me.Margins = New System.Drawing.Printing.Margins(98, 108, 90, 90)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDate, Me.EndDate})
        Me.ReportPrintOptions.PrintOnEmptyDataSource = False
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Scripts.OnDataSourceDemanded = "ClientManagementReport_DataSourceDemanded"
        Me.SnapGridSize = 25.0!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.Title, Me.FieldCaption, Me.PageInfo, Me.DataField, Me.SmallDataField, Me.SmallFieldCaption, Me.ClientApptDate})
        Me.Version = "16.2"
        CType(Me.table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralHeadingTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objectDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Title As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents pageFooterBand1 As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents pageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents pageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FieldCaption As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Referrer As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReferralReason As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReferralDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SessionsBooked As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalNoOfSessions As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailBand1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupHeaderBand2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents label5 As XRLabel
    Friend WithEvents objectDataSource1 As DevExpress.DataAccess.ObjectBinding.ObjectDataSource
    Friend WithEvents bottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents topMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents DataField As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents SessionsRemaining As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents UsedInCurrentYear As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel2 As XRLabel
    Friend WithEvents XrLabel1 As XRLabel
    Friend WithEvents ReferralHeadingTable As XRTable
    Friend WithEvents XrTableRow1 As XRTableRow
    Friend WithEvents ReferrerHeading As XRTableCell
    Friend WithEvents ReferralReasonHeading As XRTableCell
    Friend WithEvents ReferralDateHeading As XRTableCell
    Friend WithEvents SessionsBookedHeading As XRTableCell
    Friend WithEvents TotalNoOfSessionsHeading As XRTableCell
    Friend WithEvents SessionsRemainingHeading As XRTableCell
    Friend WithEvents UsedInCurrentYearHeading As XRTableCell
    Friend WithEvents XrLabel3 As XRLabel
    Friend WithEvents SmallDataField As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents XrLabel7 As XRLabel
    Friend WithEvents XrLabel6 As XRLabel
    Friend WithEvents XrLabel5 As XRLabel
    Friend WithEvents XrLabel4 As XRLabel
    Friend WithEvents SmallFieldCaption As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents XrLabel9 As XRLabel
    Friend WithEvents XrLabel8 As XRLabel
    Friend WithEvents XrTable1 As XRTable
    Friend WithEvents XrTableRow2 As XRTableRow
    Friend WithEvents TotalAvailableHeading As XRTableCell
    Friend WithEvents TotalAvailable As XRTableCell
    Friend WithEvents XrTableRow3 As XRTableRow
    Friend WithEvents TotalSessionThisYearHeading As XRTableCell
    Friend WithEvents TotalSessionThisYear As XRTableCell
    Friend WithEvents XrTableRow4 As XRTableRow
    Friend WithEvents TotalNoOfAppointmentsHeading As XRTableCell
    Friend WithEvents TotalNoOfAppointments As XRTableCell
    Friend WithEvents ActiveReferralsOnly As FormattingRule
    Friend WithEvents TasksOutstandingLabel As XRLabel
    Friend WithEvents XrTable2 As XRTable
    Friend WithEvents XrTableRow5 As XRTableRow
    Friend WithEvents TaskTemplateName As XRTableCell
    Friend WithEvents TaskMessage As XRTableCell
    Friend WithEvents TaskDateDue As XRTableCell
    Friend WithEvents XrLabel11 As XRLabel
    Friend WithEvents XrLine2 As XRLine
    Friend WithEvents GroupHeader2 As GroupHeaderBand
    Friend WithEvents XrLine1 As XRLine
    Friend WithEvents DetailReport As DetailReportBand
    Friend WithEvents Detail As DetailBand
    Friend WithEvents GroupFooter2 As GroupFooterBand
    Friend WithEvents ClientApptDate As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents DetailReport1 As DetailReportBand
    Friend WithEvents Detail1 As DetailBand
    Friend WithEvents GroupHeader3 As GroupHeaderBand
    Friend WithEvents XrLabel10 As XRLabel
    Friend WithEvents StartDate As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDate As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents IncompleteTasksOnly As FormattingRule
    Friend WithEvents GroupFooter4 As GroupFooterBand
    Friend WithEvents GroupFooter3 As GroupFooterBand
    Friend WithEvents XrLabel12 As XRLabel
    Friend WithEvents ReferralNo As XRTableCell
    Friend WithEvents ReferralNoHeading As XRTableCell
End Class
End Namespace
