' Fills a DevExpress report layout with one invoice's data, then exports it to PDF, shows a
' preview or prints it. The constructor takes the ledger record and its view and creates the
' report. LoadInvoiceTemplate can swap in a saved layout. FillInvoice loads the InvoiceDS data
' set, writes values into controls found by name or Tag, adds table rows for providers and
' payments, and binds the report to the invoice items, so output shows the invoice only after it
' has run. Practitioner bank and ABN choices come from an XPO view cached in vwUserBankDetails on
' first use. When the confirmation setting is on, preview and print hook the printing events so
' that a finished print asks the user to confirm, and the invoice's printed flag is passed back
' through the view.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports CalteBex

Namespace vellaLix.UI
Public Class InvoicePaymentHelper
#Region "Private Members"

    ''' <summary>
    ''' The ledger record whose InvoicePrinted flag EndPrintProcess sets after the user answers the
    ''' print confirmation.
    ''' </summary>
    Dim _invoice As GeneralLedger
    ''' <summary>
    ''' View that EndPrintProcess calls UpdateInvoice and ReloadTransactions on once the printed
    ''' flag has changed.
    ''' </summary>
    Dim _invoiceView As InvoiceView

#End Region

#Region "Properties"

    ''' <summary>
    ''' The single report object shared by every fill and output method. All FindControl lookups in
    ''' this class search it recursively by control name, so whichever layout it holds decides which
    ''' fields get written.
    ''' </summary>
    Private WithEvents InvTemplate As InvoiceTemplate
    ''' <summary>
    ''' Cached XPO view of the practitioner's bank and ABN settings. It stays Nothing until
    ''' UseBusinessABN, UseBusinessBanking or ProcessBankingDetails first needs it, and is then
    ''' reused for the rest of this helper's life.
    ''' </summary>
    Private vwUserBankDetails As XPView

#End Region

#Region "Stuff"

    ''' <summary>
    ''' Set by LogoExists to the configured logo path, but only when that file exists. PracticeLogo
    ''' then hands it to the LOGO_HERE picture box.
    ''' </summary>
    Dim LogoFile As String = String.Empty

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Copies the invoice's GUID and practitioner ID into the public properties. FillInvoice reads
    ''' InvoiceGUID rather than the record, so setting that property afterwards changes which
    ''' invoice gets loaded.
    ''' </summary>
    Public Sub New(ByVal Invoice As GeneralLedger, InvoiceView As InvoiceView)
        _invoice = Invoice
        _invoiceView = InvoiceView
        InvoiceGUID = Invoice.GLGUID
        UserID = Invoice.GLPractitionerID
        ' The report exists from construction, so LoadInvoiceTemplate and the fill methods can
        ' call into it straight away.
        InvTemplate = New InvoiceTemplate
    End Sub

    ''' <summary>
    ''' Replaces the report layout through LoadLayout. Call it before FillInvoice, because filling
    ''' looks up controls by name in whatever layout is loaded at that time.
    ''' </summary>
    Public Sub LoadInvoiceTemplate(ByVal InvoiceTemplate As String)
        InvTemplate.LoadLayout(InvoiceTemplate)
    End Sub

#End Region

#Region "File Methods"

    'Public Methods
    Public Function ExportInvoice(ByVal File As String) As Boolean
        ' A layout whose Tag contains the text NoAPDLogo has its APDlogo control hidden before the
        ' PDF is written. Layouts without that marker keep the control as designed.
        If CStr(InvTemplate.Tag).Contains("NoAPDLogo") Then
            Dim rptLabel As XRControl = InvTemplate.FindControl("APDlogo", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Visible = False
            End If
        End If

        Try
            ' An existing file at the target path is sent to the recycle bin before ExportToPdf
            ' writes the new one. A failure in either step is shown to the user, and the function
            ' returns False instead of throwing.
            If My.Computer.FileSystem.FileExists(File) Then
                My.Computer.FileSystem.DeleteFile(File, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            End If
            Me.InvTemplate.ExportToPdf(File)

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error exporting Invoice PDF", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Applies the same NoAPDLogo rule as ExportInvoice, then opens the ribbon preview. Printing
    ''' from inside the preview can trigger the print confirmation.
    ''' </summary>
    Public Sub ShowInvoicePreview()
        If CStr(InvTemplate.Tag).Contains("NoAPDLogo") Then
            Dim rptLabel As XRControl = InvTemplate.FindControl("APDlogo", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Visible = False
            End If
        End If
        Try
            ' Subscribing before the dialog opens lets a print started from the preview raise
            ' EndPrint and set InvoiceSentToPrinter.
            Me.StartPrintProcess()

            Me.InvTemplate.ShowRibbonPreviewDialog()

            ' The preview dialog is modal, so by this point the flag shows whether anything was
            ' printed while it was open. It is reset afterwards so the next preview starts from
            ' False.
            If Me.InvoiceSentToPrinter Then
                Me.EndPrintProcess()
            End If

            Me.InvoiceSentToPrinter = False
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error Showing Print Preview", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Prints directly through the report's Print call, with the same optional confirmation hook as
    ''' the preview. Errors are shown in a message box rather than thrown.
    ''' </summary>
    Public Sub PrintInvoice()
        Try
            Me.StartPrintProcess()

            Me.InvTemplate.Print()

            If Me.InvoiceSentToPrinter Then
                Me.EndPrintProcess()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error Printing Invoice", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Templates"

#Region "Invoice Filling"

    ''' <summary>
    ''' Created by FillInvoice and read by every Process and Get method below, so none of those may
    ''' run before FillInvoice has built it.
    ''' </summary>
    Private _invoiceDS As InvoiceDS
    Private _PaymentGUID As Guid

    ''' <summary>
    ''' Returns -1 after showing a message on any failed check. On success no value is assigned, so
    ''' the Integer function returns its default of 0.
    ''' </summary>
    Public Function FillInvoice() As Integer
        ' An empty GUID means no invoice has been set, so nothing is queried and no message is
        ' shown.
        If InvoiceGUID = Guid.Empty Then
            FillInvoice = -1
            Exit Function
        End If

        ' InvoiceDS loads the invoice's tables. Its Fill returns 0 on success, and any other value
        ' stops here before the report is touched.
        _invoiceDS = New InvoiceDS(InvoiceGUID)
        If _invoiceDS.Fill <> 0 Then
            XtraMessageBox.Show("Error Getting Invoice Data")
            FillInvoice = -1
            Exit Function
        End If

        'Get basic information
        If (GetPractitionerInfo() = -1) Then
            XtraMessageBox.Show("Error Getting Practitioner Data")
            FillInvoice = -1
            Exit Function
        End If

        ' Besides writing the invoice number and date, GetInvoiceDetails binds the report's
        ' DataSource to the data set, so detail bands read from InvoiceItems.
        If (GetInvoiceDetails() = -1) Then
            XtraMessageBox.Show("Error Getting Invoice Details")
            FillInvoice = -1
            Exit Function
        End If

        If _invoiceDS.InvoiceItems.Rows.Count = 0 Then
            XtraMessageBox.Show("No Invoice Items")
            FillInvoice = -1
            Exit Function
        End If

        'Fill controls named after the columns of the first row of each table
        For Each table As DataTable In _invoiceDS.Tables
            If table.Rows.Count > 0 Then
                For Each column As DataColumn In table.Columns
                    ProcessField(column.ColumnName, table.Rows(0).Item(column))
                Next
            End If
        Next

        ' Most steps below look up fixed control names and skip when the layout has no such
        ' control, so a template can leave out any of these fields.
        ProcessAddress()

        ProcessABN()

        ProcessNDISRegistration()

        ProcessBankingDetails()

        ProcessPracticeName()

        ' Written from the ClientFirstLastName column of the first invoice item, and left blank
        ' when that column is null.
        Dim rptLabel As XRControl = InvTemplate.FindControl("ClientFullName", True)
        If rptLabel IsNot Nothing Then
            If Not IsDBNull(_invoiceDS.InvoiceItems.Rows(0)!ClientFirstLastName) Then
                rptLabel.Text = CStr(_invoiceDS.InvoiceItems.Rows(0)!ClientFirstLastName)
            Else
                rptLabel.Text = ""
            End If
        End If

        ' When there is no location row, GetLocationDetails shows an information message but does
        ' not stop the fill. Its return value is ignored here.
        GetLocationDetails()

        ProcessReferral()

        ' Both ProcessProviderDetails and ProcessPaymentDetails insert rows into existing report
        ' tables. Running FillInvoice twice on the same helper would therefore add those rows
        ' twice.
        ProcessProviderDetails()

        ProcessPaymentDetails()

        ProcessWatermark()

        PracticeLogo()

        'New at 10-Jan-2014
        Dim rpt As XRControl

        ' PaymentType comes from the first PaymentDetails row when that table exists.
        ' PaymentAmount shows the data set's _totalAmountPaid through CStr, without currency
        ' formatting.
        If _invoiceDS.Tables("PaymentDetails") IsNot Nothing Then
            rpt = InvTemplate.FindControl("PaymentType", True)
            If rpt IsNot Nothing Then rpt.Text = CStr(_invoiceDS.Tables("PaymentDetails").Rows(0)!PaymentType)
        End If
        rpt = InvTemplate.FindControl("PaymentAmount", True)
        If rpt IsNot Nothing Then rpt.Text = CStr(_invoiceDS._totalAmountPaid)

        'Get Client's DOB
        rpt = InvTemplate.FindControl("ClientDOB", True)
        ' The DOB, next appointment and health fund member ID lookups each use the referenced
        ' client when one is set, and otherwise the invoice's own client.
        If rpt IsNot Nothing Then rpt.Text = GetClientDOB()

        'Get Client's next appointment
        rpt = InvTemplate.FindControl("NextAppointment", True)
        If rpt IsNot Nothing Then rpt.Text = GetNextAppointmentDate()

        'Get Client HF Member ID
        rpt = InvTemplate.FindControl("HealthFundMemberID", True)
        If rpt IsNot Nothing Then rpt.Text = GetClientHealthFundMemberID()
    End Function

    ''' <summary>
    ''' Uses ReferencedClientGUID when it is not empty, otherwise ClientGUID. GetClientDOB and
    ''' GetClientHealthFundMemberID apply the same rule, so any change to it belongs in all three.
    ''' </summary>
    Private Function GetNextAppointmentDate() As String
        If _invoiceDS.ReferencedClientGUID = Guid.Empty Then
            Return Config.GetNextAppointmentDateTime(_invoiceDS.ClientGUID)
        Else
            Return Config.GetNextAppointmentDateTime(_invoiceDS.ReferencedClientGUID)
        End If
    End Function

    Private Function GetClientDOB() As String
        If _invoiceDS.ReferencedClientGUID = Guid.Empty Then
            Return GetDOB(_invoiceDS.ClientGUID)
        Else
            Return GetDOB(_invoiceDS.ReferencedClientGUID)
        End If
    End Function

    Private Function GetClientHealthFundMemberID() As String
        If _invoiceDS.ReferencedClientGUID = Guid.Empty Then
            Return GetHealthFundMemberID(_invoiceDS.ClientGUID)
        Else
            Return GetHealthFundMemberID(_invoiceDS.ReferencedClientGUID)
        End If
    End Function

    ''' <summary>
    ''' Runs a single-value query on Client through a command from Config, and closes the connection
    ''' in Finally whether or not the query succeeds. Any exception, including CStr failing on a
    ''' DBNull value, turns the result into the text N/A.
    ''' </summary>
    Private Function GetHealthFundMemberID(ByVal clientGUID As Guid) As String
        Dim sql As String = String.Format("SELECT HealthFundMemberID FROM Client WHERE ClientGUID = '{0}'", clientGUID)

        Dim ocmd As IDbCommand = Config.GetDBCommand()
        Dim result As String = ""

        With ocmd
            .CommandText = sql

            Try
                .Connection.Open()
                result = CStr(.ExecuteScalar)
            Catch ex As Exception
                result = "N/A"
            Finally
                .Connection.Close()
            End Try
        End With

        Return result
    End Function

    ''' <summary>
    ''' Same pattern as GetHealthFundMemberID, but for DateOfBirth. The text is CStr of the stored
    ''' value rather than the ToShortDateString form used for ReferralDate.
    ''' </summary>
    Private Function GetDOB(ByVal clientGUID As Guid) As String
        Dim sql As String = String.Format("SELECT DateOfBirth FROM Client WHERE ClientGUID = '{0}'", clientGUID)

        Dim ocmd As IDbCommand = Config.GetDBCommand()
        Dim result As String = ""

        With ocmd
            .CommandText = sql

            Try
                .Connection.Open()
                result = CStr(.ExecuteScalar)
            Catch ex As Exception
                result = "N/A"
            Finally
                .Connection.Close()
            End Try
        End With

        Return result

    End Function

    ''' <summary>
    ''' Reads only the first referral row. A referral with a missing column shows N/A in that field,
    ''' while no referral row at all leaves all five fields blank, so the two cases look different
    ''' on the printed invoice.
    ''' </summary>
    Private Sub ProcessReferral()
        If _invoiceDS.Referral.Rows.Count > 0 Then
            With _invoiceDS.Tables("Referral").Rows(0)

                Dim rptLabel As XRControl = InvTemplate.FindControl("ReferrerFullName", True)
                If rptLabel IsNot Nothing Then
                    If Not IsDBNull(.Item("ReferrerFullName")) Then
                        rptLabel.Text = DirectCast(.Item("ReferrerFullName"), String)
                    Else
                        rptLabel.Text = "N/A"
                    End If
                End If

                rptLabel = InvTemplate.FindControl("ReferrerProviderNo", True)
                If rptLabel IsNot Nothing Then
                    If Not IsDBNull(.Item("ReferrerProviderID")) Then
                        rptLabel.Text = DirectCast(.Item("ReferrerProviderID"), String)
                    Else
                        rptLabel.Text = "N/A"
                    End If
                End If

                rptLabel = InvTemplate.FindControl("ReferralDate", True)
                If rptLabel IsNot Nothing Then
                    If Not IsDBNull(.Item("ReferralDate")) Then
                        ' ToShortDateString formats the date with the current culture's short date
                        ' pattern.
                        rptLabel.Text = DirectCast(.Item("ReferralDate"), Date).ToShortDateString
                    Else
                        rptLabel.Text = "N/A"
                    End If
                End If

                rptLabel = InvTemplate.FindControl("ReferralDurationMonths", True)
                If rptLabel IsNot Nothing Then
                    If Not IsDBNull(.Item("ReferralDurationMonths")) Then
                        rptLabel.Text = CStr(.Item("ReferralDurationMonths"))
                    Else
                        rptLabel.Text = "N/A"
                    End If
                End If

                rptLabel = InvTemplate.FindControl("ReferrerSuburbStatePostcode", True)
                If rptLabel IsNot Nothing Then
                    If Not IsDBNull(.Item("ReferrerSuburbStatePostcode")) Then
                        rptLabel.Text = DirectCast(.Item("ReferrerSuburbStatePostcode"), String)
                    Else
                        rptLabel.Text = "N/A"
                    End If
                End If

            End With
        Else
            Dim rptLabel As XRControl = InvTemplate.FindControl("ReferrerFullName", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = ""
            End If
            rptLabel = InvTemplate.FindControl("ReferrerProviderNo", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = ""
            End If

            rptLabel = InvTemplate.FindControl("ReferralDate", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = ""
            End If

            rptLabel = InvTemplate.FindControl("ReferralDurationMonths", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = ""
            End If

            rptLabel = InvTemplate.FindControl("ReferrerSuburbStatePostcode", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes one value two ways. First it goes to the control whose name equals FieldName, blank
    ''' for DBNull. Then it goes to each control enumerated directly from the report whose Tag
    ''' equals FieldName, which lets several controls show the same column.
    ''' </summary>
    Private Sub ProcessField(ByVal FieldName As String, ByVal FieldValue As Object)

        Dim rptLabel As XRControl = InvTemplate.FindControl(FieldName, True)
        If rptLabel IsNot Nothing Then
            If Not IsDBNull(FieldValue) Then
                rptLabel.Text = CStr(FieldValue)
            Else
                rptLabel.Text = ""
            End If
        End If

        For Each xrc As XRControl In InvTemplate
            If CStr(xrc.Tag) = FieldName Then
                xrc.Text = CStr(FieldValue)
            End If
        Next
    End Sub

    ''' <summary>
    ''' With watermarks enabled, an invoice whose first item has GLTransactionTypeID 5 is stamped
    ''' QUOTE and any other type gets the configured watermark text. With watermarks disabled, the
    ''' text is cleared so no watermark saved in the layout shows.
    ''' </summary>
    Private Sub ProcessWatermark()
        If My.Application.MPS.DisplayInvoiceWatermark Then
            If CInt(_invoiceDS.Tables("InvoiceItems").Rows(0).Item("GLTransactionTypeID")) = 5 Then
                InvTemplate.Watermark.Text = "QUOTE"
            Else
                InvTemplate.Watermark.Text = My.Application.MPS.WatermarkText
            End If
        Else
            InvTemplate.Watermark.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' UseBusinessABN picks the source: the practice-wide ABN from application settings, or UserABN
    ''' from the first Users row. An empty or null value from either source leaves the label blank.
    ''' </summary>
    Private Sub ProcessABN()
        Dim rptLabel As XRControl = InvTemplate.FindControl("ABNValue", True)
        If rptLabel IsNot Nothing Then
            Select Case UseBusinessABN()
                Case True
                    If Not String.IsNullOrEmpty(My.Application.MPS.ABN) Then
                        rptLabel.Text = My.Application.MPS.ABN
                    Else
                        rptLabel.Text = String.Empty
                    End If
                Case False
                    If Not IsDBNull(_invoiceDS.Tables("Users").Rows(0).Item("UserABN")) Then
                        rptLabel.Text = DirectCast(_invoiceDS.Tables("Users").Rows(0).Item("UserABN"), String)
                    Else
                        rptLabel.Text = String.Empty
                    End If
            End Select
        End If
    End Sub

    Private Sub ProcessNDISRegistration()
        Dim rptLabel As XRControl = InvTemplate.FindControl("NDISRegistrationNumber", True)
        If rptLabel IsNot Nothing Then
            ' The registration number is a database option with an empty default, so an unset
            ' option blanks the label.
            rptLabel.Text = Config.getDBOptionValue("NDISRegistrationNumber", "")
        End If
    End Sub
    ''' <summary>
    ''' Opens a new Session on the default XPO data layer and builds a view over Users filtered to
    ''' the UserID in the first Users row of the data set. Each bank and ABN column becomes one view
    ''' property. Callers only ever read row 0 of the result.
    ''' </summary>
    Private Function GetUserBankDetails() As XPView
        Dim UOW As Session = New Session(XpoDefault.DataLayer)
        Dim mappings As New XPView(UOW, GetType(Users))
        mappings.CriteriaString = "UserID = " & DirectCast(_invoiceDS.Tables("Users").Rows(0).Item("UserID"), Integer) 'Getting the first is probably ok!

        mappings.Properties.AddRange(New ViewProperty() _
        {New ViewProperty("UserID", DevExpress.Xpo.SortDirection.None, "[UserID]", False, True), _
         New ViewProperty("UserBankBSB", DevExpress.Xpo.SortDirection.None, "[UserBankBSB]", False, True),
         New ViewProperty("UserBankBranch", DevExpress.Xpo.SortDirection.None, "[UserBankBranch]", False, True),
         New ViewProperty("UserBankAccountNumber", DevExpress.Xpo.SortDirection.None, "[UserBankAccountNumber]", False, True),
         New ViewProperty("UserBankAccountName", DevExpress.Xpo.SortDirection.None, "[UserBankAccountName]", False, True),
         New ViewProperty("UserUseBusinessABN", DevExpress.Xpo.SortDirection.None, "[UserUseBusinessABN]", False, True),
         New ViewProperty("UserABN", DevExpress.Xpo.SortDirection.None, "[UserABN]", False, True),
         New ViewProperty("UserUseBusinessBankingDetails", DevExpress.Xpo.SortDirection.None, "[UserUseBusinessBankingDetails]", False, True)})

        Return mappings
    End Function

    ''' <summary>
    ''' A null UserUseBusinessABN counts as True, so a practitioner with no setting gets the
    ''' practice ABN. For example, a stored 0 converts to False and the practitioner's own UserABN
    ''' is shown.
    ''' </summary>
    Private Function UseBusinessABN() As Boolean
        If vwUserBankDetails Is Nothing Then
            vwUserBankDetails = GetUserBankDetails()
        End If

        If IsDBNull(vwUserBankDetails(0).Item("UserUseBusinessABN")) Then
            Return True
        Else
            Return CBool(vwUserBankDetails(0).Item("UserUseBusinessABN"))
        End If
    End Function

    ''' <summary>
    ''' Decides once whether business or personal banking applies, then fills the five bank controls
    ''' with that choice.
    ''' </summary>
    Private Sub ProcessBankingDetails()
        Dim UseBusinessDetails As Boolean = UseBusinessBanking()

        If UseBusinessDetails = False Then
            If vwUserBankDetails Is Nothing Then
                vwUserBankDetails = GetUserBankDetails()
            End If
        End If

        ' Each call pairs a layout control name with a Users view column. The control name also
        ' serves as the database option key when business details apply.
        ProcessBankingDetailsExtracted(UseBusinessDetails, "Bank_Account_Number", "UserBankAccountNumber")
        ProcessBankingDetailsExtracted(UseBusinessDetails, "Bank_BSB", "UserBankBSB")
        ProcessBankingDetailsExtracted(UseBusinessDetails, "Bank_Suburb", "UserBankBranch")
        ProcessBankingDetailsExtracted(UseBusinessDetails, "Bank_Account_Name", "UserBankAccountName")
        ProcessBankingDetailsExtracted(UseBusinessDetails, "Bank_Name", "UserBankName")


    End Sub

    ''' <summary>
    ''' With business details, the control's name is passed to Config.getDBOptionValue, so a layout
    ''' control named Bank_BSB shows the Bank_BSB option, or blank if it is unset. With personal
    ''' details, the value comes from row 0 of the cached view.
    ''' </summary>
    Private Sub ProcessBankingDetailsExtracted(ByVal UseBusinessDetails As Boolean, ByVal field As String, UserField As String)
        Dim rptLabel As XRControl

        rptLabel = InvTemplate.FindControl(field, True)
        If rptLabel IsNot Nothing Then

            Select Case UseBusinessDetails
                Case True
                    Dim CustomBankingDetail As String = Config.getDBOptionValue(field, "")
                    rptLabel.Text = CustomBankingDetail

                Case False
                    ' UserBankName is not among the view's properties, so with personal details
                    ' the Bank_Name control is always set blank instead of being read from the
                    ' view.
                    If Not (UserField = "UserBankName") Then

                        If Not IsDBNull(vwUserBankDetails(0).Item(UserField)) Then
                            rptLabel.Text = vwUserBankDetails(0).Item(UserField).ToString
                        Else
                            rptLabel.Text = String.Empty
                        End If

                    Else
                        rptLabel.Text = String.Empty

                    End If
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Builds the cached view if needed. A null UserUseBusinessBankingDetails counts as True, so a
    ''' practitioner with no setting uses the practice's banking options.
    ''' </summary>
    Private Function UseBusinessBanking() As Boolean
        If vwUserBankDetails Is Nothing Then
            vwUserBankDetails = GetUserBankDetails()
        End If

        If IsDBNull(vwUserBankDetails(0).Item("UserUseBusinessBankingDetails")) Then
            Return True
        Else
            Return CBool(vwUserBankDetails(0).Item("UserUseBusinessBankingDetails"))
        End If

    End Function


    ''' <summary>
    ''' Fills PractitionerDetailsTable with provider numbers when the layout has that table. Its Tag
    ''' selects the mode: BypassTable writes one number into the existing first cell, and
    ''' NoProviderHeader drops the header row after the adds.
    ''' </summary>
    Private Sub ProcessProviderDetails()

        Dim rptLabel As XRControl = InvTemplate.FindControl("PractitionerDetailsTable", True)
        Dim RowFilterText As String = String.Empty
        If rptLabel IsNot Nothing Then
            If _invoiceDS.ProviderDetails.Rows.Count > 0 Then
                Dim ProviderRowIndex As Integer = 1
                ' BypassTable mode uses only the first provider row's ProviderNumber and adds no
                ' rows.
                If rptLabel.Tag.ToString = "BypassTable" Then
                    CType(rptLabel, XRTable).Rows(0).Cells(0).Text = DirectCast(_invoiceDS.ProviderDetails.Rows(0).Item("ProviderNumber"), String)
                Else
                    ' One row per provider is appended below the current last row, showing
                    ' "HealthFund - ProviderNumber" with a trailing line break and copying the
                    ' first row's font and first cell's style. For example, two providers produce
                    ' rows named ProviderRowAdded1 and ProviderRowAdded2.
                    For Each dr As DataRow In _invoiceDS.ProviderDetails.Rows
                        CType(rptLabel, XRTable).InsertRowBelow(CType(rptLabel, XRTable).Rows.LastRow)
                        RowFilterText = DirectCast(dr.Item("HealthFund"), String) & " - " & DirectCast(dr.Item("ProviderNumber"), String) & vbCrLf
                        CType(CType(rptLabel, XRTable).Rows.LastRow, XRTableRow).Name = "ProviderRowAdded" & ProviderRowIndex
                        CType(CType(rptLabel, XRTable).Rows.LastRow, XRTableRow).Font = CType(CType(rptLabel, XRTable).Rows.FirstRow, XRTableRow).Font
                        CType(CType(rptLabel, XRTable).Rows.LastRow, XRTableRow).Cells(0).Name = "ProviderCellAdded" & ProviderRowIndex
                        CType(CType(rptLabel, XRTable).Rows.LastRow, XRTableRow).Cells(0).Styles.Style = CType(CType(rptLabel, XRTable).Rows.FirstRow, XRTableRow).Cells(0).Styles.Style
                        CType(CType(rptLabel, XRTable).Rows.LastRow, XRTableRow).Cells(0).Text = RowFilterText
                        ProviderRowIndex += 1
                    Next
                End If

                ' Removing row 0 happens after the inserts, so the added rows keep their order and
                ' only the template's first row goes.
                If rptLabel.Tag.ToString = "NoProviderHeader" Then
                    CType(rptLabel, XRTable).Rows.RemoveAt(0)
                End If
            Else
                ' With no provider rows, the table's last row is removed, so the template row
                ' meant for providers does not print empty.
                CType(rptLabel, XRTable).Rows.Remove(CType(rptLabel, XRTable).Rows.LastRow)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The practice name comes from application settings, and an empty setting blanks the label.
    ''' </summary>
    Private Sub ProcessPracticeName()
        Dim rptLabel As XRControl = InvTemplate.FindControl("PracticeNameValue", True)
        If rptLabel IsNot Nothing Then
            If Not String.IsNullOrEmpty(My.Application.MPS.PracticeName) Then
                rptLabel.Text = My.Application.MPS.PracticeName
            Else
                rptLabel.Text = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first address row is ever shown, whether there is one row or several. With none,
    ''' the three client address controls are cleared.
    ''' </summary>
    Private Sub ProcessAddress()
        Select Case _invoiceDS.Address.Rows.Count
            Case 0
                Dim rptLabel As XRControl = InvTemplate.FindControl("ClientAddressLine1Value", True)
                If rptLabel IsNot Nothing Then
                    rptLabel.Text = String.Empty
                End If
                rptLabel = InvTemplate.FindControl("ClientAddressLine2Value", True)
                If rptLabel IsNot Nothing Then
                    rptLabel.Text = String.Empty
                End If
                rptLabel = InvTemplate.FindControl("ClientSuburbPostcode", True)
                If rptLabel IsNot Nothing Then
                    rptLabel.Text = String.Empty
                End If
            Case 1
                GetClientAddressInfo(0)
            Case Else
                GetClientAddressInfo(0)
        End Select
    End Sub

    ''' <summary>
    ''' When a logo file exists and the layout has LOGO_HERE, the file goes into that picture box,
    ''' the box is brought to the front, and LOGO_TEXT is hidden. In every other case NoLogoFile
    ''' shows the practice name as text instead.
    ''' </summary>
    Private Sub PracticeLogo()
        Dim LOGOHERE As Boolean = (InvTemplate.FindControl("LOGO_HERE", True) IsNot Nothing)
        Dim LOGOTEXT As Boolean = (InvTemplate.FindControl("LOGO_TEXT", True) IsNot Nothing)
        If LogoExists() Then
            If LOGOHERE Then
                CType(InvTemplate.FindControl("LOGO_HERE", True), XRPictureBox).ImageUrl = LogoFile
                InvTemplate.FindControl("LOGO_HERE", True).BringToFront()
                If LOGOTEXT Then
                    InvTemplate.FindControl("LOGO_TEXT", True).Visible = False
                End If
            Else
                NoLogoFile(LOGOHERE, LOGOTEXT)
            End If
        Else
            NoLogoFile(LOGOHERE, LOGOTEXT)
        End If
    End Sub

    ''' <summary>
    ''' Puts the practice name in LOGO_TEXT and brings it forward, and hides LOGO_HERE, each only
    ''' when the layout has that control.
    ''' </summary>
    Private Sub NoLogoFile(ByVal LOGOHERE As Boolean, ByVal LOGOTEXT As Boolean)
        If LOGOTEXT Then
            InvTemplate.FindControl("LOGO_TEXT", True).Text = My.Application.MPS.PracticeName
        End If
        If LOGOTEXT Then
            InvTemplate.FindControl("LOGO_TEXT", True).BringToFront()
        End If
        If LOGOHERE Then
            InvTemplate.FindControl("LOGO_HERE", True).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets LogoFile as a side effect, and PracticeLogo reads it right after. An empty path, or a
    ''' configured path whose file is missing, counts as no logo.
    ''' </summary>
    Private Function LogoExists() As Boolean
        If My.Application.MPS.PracticeLogoFile <> String.Empty AndAlso My.Computer.FileSystem.FileExists(My.Application.MPS.PracticeLogoFile) Then
            LogoFile = My.Application.MPS.PracticeLogoFile
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Fills location controls from the first Location row. The plain and "a"-suffixed names
    ''' (Address1/1a, Address2/2a, Suburb/Suburba, Phone/Phonea) get identical values, so a layout
    ''' can show the location details in two places.
    ''' </summary>
    Private Function GetLocationDetails() As Integer
        ' A missing location row is reported as information only and returns 0, so FillInvoice
        ' carries on with these fields left as the layout has them.
        If _invoiceDS.Location.Rows.Count = 0 Then
            XtraMessageBox.Show("No Provider Information listed for this Practitioner at this location" & vbCrLf & vbCrLf & _
                                "Provider info can be entered in the Options > Providers screen", _
                                "Provider info missing", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Return 0
        End If

        With _invoiceDS.Location.Rows(0)
            Dim rptLabel As XRControl = InvTemplate.FindControl("lblLocation", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("Location")) Then
                    rptLabel.Text = CStr(.Item("Location"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If

            rptLabel = InvTemplate.FindControl("PracticeLocationAddress1", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationAddressLine1")) Then
                    rptLabel.Text = CStr(.Item("LocationAddressLine1"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationAddress1a", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationAddressLine1")) Then
                    rptLabel.Text = CStr(.Item("LocationAddressLine1"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationAddress2", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationAddressLine2")) Then
                    rptLabel.Text = CStr(.Item("LocationAddressLine2"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationAddress2a", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationAddressLine2")) Then
                    rptLabel.Text = CStr(.Item("LocationAddressLine2"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationSuburb", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationPostcodeGUID")) AndAlso Not IsDBNull(.Item("LocationSuburb")) Then
                    ' The suburb is converted to proper case and joined to the postcode. For
                    ' example, a stored "NORTH BAY" with postcode 1234 prints "North Bay 1234".
                    ' The label stays blank unless both LocationPostcodeGUID and LocationSuburb
                    ' are present.
                    rptLabel.Text = StrConv(CStr(.Item("LocationSuburb")), VbStrConv.ProperCase) & " " & CStr(.Item("LocationPostcode"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationSuburba", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationPostcodeGUID")) AndAlso Not IsDBNull(.Item("LocationSuburb")) Then
                    rptLabel.Text = StrConv(CStr(.Item("LocationSuburb")), VbStrConv.ProperCase) & " " & CStr(.Item("LocationPostcode"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationPhone", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationPhone")) Then
                    rptLabel.Text = CStr(.Item("LocationPhone"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationPhonea", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationPhone")) Then
                    rptLabel.Text = CStr(.Item("LocationPhone"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationFax", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationFax")) Then
                    rptLabel.Text = CStr(.Item("LocationFax"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
            rptLabel = InvTemplate.FindControl("PracticeLocationEmail", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(.Item("LocationEmail")) Then
                    rptLabel.Text = CStr(.Item("LocationEmail"))
                Else
                    rptLabel.Text = String.Empty
                End If
            End If
        End With
    End Function

    Private _InvoiceGUID As Guid

    ''' <summary>
    ''' Writes the first item's GLID and short transaction date, then binds the report to the data
    ''' set with InvoiceItems as the data member, so detail bands repeat once per item row.
    ''' </summary>
    Private Function GetInvoiceDetails() As Integer
        If _invoiceDS.InvoiceItems.Rows.Count = 0 Then
            GetInvoiceDetails = -1
            Exit Function
        End If

        With _invoiceDS.InvoiceItems.Rows(0)

            Dim rptLabel As XRControl = InvTemplate.FindControl("InvoiceIDValue", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = .Item("GLID").ToString
            End If
            rptLabel = InvTemplate.FindControl("InvoiceDate", True)
            If rptLabel IsNot Nothing Then
                rptLabel.Text = CDate(.Item("GLTransactionDateTime")).ToShortDateString
            End If

        End With

        'Bind the resulting DataSet
        InvTemplate.DataSource = _invoiceDS
        InvTemplate.DataMember = _invoiceDS.InvoiceItems.TableName
        Return 0
    End Function

    ''' <summary>
    ''' A null GLPractitionerID on the first item returns -1 without a message, leaving the generic
    ''' message to FillInvoice. A set ID with no Users row shows a specific warning first.
    ''' </summary>
    Private Function GetPractitionerInfo() As Integer
        If IsDBNull(_invoiceDS.InvoiceItems.Rows(0).Item("GLPractitionerID")) Then
            Return -1
        ElseIf _invoiceDS.Users.Rows.Count = 0 Then
            XtraMessageBox.Show("No Practitioner been selected for this invoice. " & Environment.NewLine & "Please select a Practitioner.", "No Practitioner selected", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            Return -1
        End If

        Dim row As DataRow = _invoiceDS.Users.Rows(0)

        Dim rptLabel As XRControl = InvTemplate.FindControl("PractionerName1Value", True)
        If rptLabel IsNot Nothing Then
            ' Both name controls get "First Last" from the first Users row.
            rptLabel.Text = String.Format("{0} {1}", DirectCast(row.Item("UserFirstName"), String), DirectCast(row.Item("UserLastName"), String))
        End If

        rptLabel = InvTemplate.FindControl("PractitionerFullNameValue", True)
        If rptLabel IsNot Nothing Then
            rptLabel.Text = String.Format("{0} {1}", DirectCast(row.Item("UserFirstName"), String), DirectCast(row.Item("UserLastName"), String))
        End If

        rptLabel = InvTemplate.FindControl("PractionerQuals2Value", True)
        If rptLabel IsNot Nothing Then
            ' When a qualification is null and the layout has PractitionerDetailsTable, the cell's
            ' Parent, which is its table row, is removed instead of left blank, so the table
            ' closes up.
            If Not IsDBNull(row.Item("PractitionerQualifications2")) Then
                rptLabel.Text = DirectCast(row.Item("PractitionerQualifications2"), String)
            ElseIf InvTemplate.FindControl("PractitionerDetailsTable", True) IsNot Nothing Then
                CType(InvTemplate.FindControl("PractitionerDetailsTable", True), XRTable).SuspendLayout()
                CType(InvTemplate.FindControl("PractitionerDetailsTable", True), XRTable).Rows.Remove(InvTemplate.FindControl("PractionerQuals2Value", True).Parent)
                CType(InvTemplate.FindControl("PractitionerDetailsTable", True), XRTable).ResumeLayout()
            End If

            ' The Quals1 block is nested inside the Quals2 check, so it runs only when the layout
            ' has a PractionerQuals2Value control.
            rptLabel = InvTemplate.FindControl("PractionerQuals1Value", True)
            If rptLabel IsNot Nothing Then
                If Not IsDBNull(row.Item("PractitionerQualifications1")) Then
                    rptLabel.Text = DirectCast(row.Item("PractitionerQualifications1"), String)
                ElseIf InvTemplate.FindControl("PractitionerDetailsTable", True) IsNot Nothing Then
                    CType(InvTemplate.FindControl("PractitionerDetailsTable", True), XRTable).SuspendLayout()
                    CType(InvTemplate.FindControl("PractitionerDetailsTable", True), XRTable).Rows.Remove(InvTemplate.FindControl("PractionerQuals1Value", True).Parent)
                    CType(InvTemplate.FindControl("PractitionerDetailsTable", True), XRTable).ResumeLayout()
                End If
            End If
        End If

        Return 0
    End Function

    Private Sub GetClientAddressInfo(ByVal rowindex As Integer)
        Dim row As DataRow = _invoiceDS.Address.Rows(rowindex)

        Dim rptLabel As XRControl = InvTemplate.FindControl("ClientAddressLine1Value", True)
        If rptLabel IsNot Nothing Then
            If Not IsDBNull(row.Item("AddressLine1")) Then
                rptLabel.Text = DirectCast(row.Item("AddressLine1"), String)
            Else
                rptLabel.Text = String.Empty
            End If
        End If
        rptLabel = InvTemplate.FindControl("ClientAddressLine2Value", True)
        If rptLabel IsNot Nothing Then
            If Not IsDBNull(row.Item("AddressLine2")) Then
                rptLabel.Text = DirectCast(row.Item("AddressLine2"), String)
            Else
                rptLabel.Text = String.Empty
            End If
        End If
        rptLabel = InvTemplate.FindControl("ClientSuburbPostcode", True)
        If rptLabel IsNot Nothing Then
            If Not IsDBNull(row.Item("PostcodeGUID")) AndAlso Not row.Item("PostcodeGUID").Equals(Guid.Empty) Then
                rptLabel.Text = String.Format("{0} {1}", DirectCast(row.Item("Suburb"), String), DirectCast(row.Item("Postcode"), String))
                If InvTemplate.FindControl("ClientAddressLine2Value", True) IsNot Nothing AndAlso InvTemplate.FindControl("ClientAddressLine2Value", True).Text = String.Empty Then
                    InvTemplate.FindControl("ClientAddressLine2Value", True).Text = InvTemplate.FindControl("ClientSuburbPostcode", True).Text
                    InvTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Empty
                End If
            Else
                rptLabel.Text = String.Empty
            End If
        End If

    End Sub

    ''' <summary>
    ''' Set by the constructor from the ledger record. FillInvoice loads whatever GUID this holds
    ''' when it runs.
    ''' </summary>
    Public Property InvoiceGUID() As Guid
        Get
            Return _InvoiceGUID
        End Get
        Set(ByVal value As Guid)
            _InvoiceGUID = value
        End Set
    End Property

    Private _UserID As Integer
    Public Property UserID() As Integer
        Get
            Return _UserID
        End Get
        Set(ByVal value As Integer)
            _UserID = value
        End Set
    End Property

#End Region

#End Region

    Public Property PaymentGUID() As Guid
        Get
            Return _PaymentGUID
        End Get
        Set(ByVal value As Guid)
            _PaymentGUID = value
        End Set
    End Property

#Region "Print Confirmation"

    ''' <summary>
    ''' The StartPrint handler is attached only when the invoice-printed confirmation setting is on.
    ''' When the setting is off, InvoiceSentToPrinter stays False and no prompt follows the print.
    ''' </summary>
    Private Sub StartPrintProcess()
        If (Data.Utils.GetConfirmInvoicePrintedOK()) Then
            AddHandler InvTemplate.PrintingSystem.StartPrint, AddressOf StartPrint
        End If
    End Sub

    ''' <summary>
    ''' Chains from the print job to its PrintDocument, so EndPrint fires once that document
    ''' finishes printing.
    ''' </summary>
    Private Sub StartPrint(sender As Object, e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        AddHandler e.PrintDocument.EndPrint, AddressOf EndPrint
    End Sub

    ''' <summary>
    ''' Records that a print finished. ShowInvoicePreview and PrintInvoice check this flag after
    ''' their print call returns.
    ''' </summary>
    Private Sub EndPrint(sender As Object, e As Drawing.Printing.PrintEventArgs)
        InvoiceSentToPrinter = True
    End Sub

    ''' <summary>
    ''' Asks the user, with the open InvoiceMasterForm as owner, whether printing worked. Yes sets
    ''' InvoicePrinted to True and any other answer sets it False. The view's UpdateInvoice and
    ''' ReloadTransactions then run with that value.
    ''' </summary>
    Private Sub EndPrintProcess()
        Dim result As DialogResult = XtraMessageBox.Show(CType(My.Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm), "Please confirm - Did the Invoice print successfully?", "Invoice Print Confirmation", MessageBoxButtons.YesNo)
        If result = Windows.Forms.DialogResult.Yes Then
            _invoice.InvoicePrinted = True
        Else
            _invoice.InvoicePrinted = False
        End If

        _invoiceView.UpdateInvoice()
        _invoiceView.ReloadTransactions()
    End Sub

    Private _InvoiceSentToPrinter As Boolean = False
    Public Property InvoiceSentToPrinter() As Boolean
        Get
            Return _InvoiceSentToPrinter
        End Get
        Set(ByVal value As Boolean)
            _InvoiceSentToPrinter = value
        End Set
    End Property

#End Region

#Region "New Payment Details"
    ''' <summary>
    ''' Inserts one two-cell row per payment into PaymentDetailsTable, starting at the row index
    ''' held in the table's Tag (1 when the Tag is empty). A Tag of -1 disables the inserts. For
    ''' example, Tag "2" with three payments inserts at rows 2, 3 and 4, pushing the template's row
    ''' 2 and later rows down by three.
    ''' </summary>
    Private Sub ProcessPaymentDetails()
        Dim cPaymentDetails As String
        Dim dPaymentAmount As Decimal
        Dim irowPayments As Integer
        Dim idetailsrowindex As Integer
        Dim vDetailsRowIndex

        ' The data set may have no PaymentDetails table, and then nothing is added.
        If _invoiceDS.PaymentDetails Is Nothing Then Exit Sub

        cPaymentDetails = String.Empty
        dPaymentAmount = 0

        ' Needs both a PaymentDetailsTable control in the layout and at least one payment row.
        If InvTemplate.FindControl("PaymentDetailsTable", True) IsNot Nothing AndAlso _invoiceDS.PaymentDetails.Rows.Count > 0 Then

            irowPayments = 1
            idetailsrowindex = 1
            vDetailsRowIndex = InvTemplate.FindControl("PaymentDetailsTable", True).Tag
            If Not IsNothing(vDetailsRowIndex) AndAlso Not String.Empty.Equals(vDetailsRowIndex) Then
                idetailsrowindex = CInt(vDetailsRowIndex)
            End If
            If idetailsrowindex <> -1 Then
                With CType(InvTemplate.FindControl("PaymentDetailsTable", True), XRTable)
                    ' The inserts are bracketed by BeginInit and EndInit, so the table is updated
                    ' as one batch.
                    .BeginInit()
                    For Each dr As DataRow In _invoiceDS.PaymentDetails.Rows
                        ' The type cell shows "PaymentType:" and the amount cell shows the amount
                        ' in the current culture's currency format.
                        cPaymentDetails = CStr(dr.Item("PaymentType")) & ":"
                        dPaymentAmount = CDec(dr.Item("PaymentAmount"))

                        Dim objTableRowInvoiceItem As New XRTableRow()
                        ' New rows and cells copy height, alignment and size from the table's
                        ' first row, so they match the template's design.
                        objTableRowInvoiceItem.HeightF = .Rows.FirstRow.HeightF
                        objTableRowInvoiceItem.Name = "PaymentRowAdded" & irowPayments

                        Dim objTableCell_InvoiceItem_Dealer_Name As New XRTableCell()
                        objTableCell_InvoiceItem_Dealer_Name.Name = "PaymentTypeCellAdded" & irowPayments
                        objTableCell_InvoiceItem_Dealer_Name.TextAlignment = .Rows.FirstRow.Cells(0).TextAlignment
                        objTableCell_InvoiceItem_Dealer_Name.Text = cPaymentDetails
                        objTableCell_InvoiceItem_Dealer_Name.HeightF = .Rows.FirstRow.Cells(0).HeightF
                        objTableRowInvoiceItem.Cells.Add(objTableCell_InvoiceItem_Dealer_Name)

                        Dim objTableCell_InvoiceItem_Product As New XRTableCell()
                        objTableCell_InvoiceItem_Product.Name = "PaymentAmountCellAdded" & irowPayments
                        objTableCell_InvoiceItem_Product.TextAlignment = .Rows.FirstRow.Cells(1).TextAlignment
                        objTableCell_InvoiceItem_Product.Text = Format(dPaymentAmount, "c")
                        objTableCell_InvoiceItem_Product.HeightF = .Rows.FirstRow.Cells(1).HeightF
                        objTableRowInvoiceItem.Cells.Add(objTableCell_InvoiceItem_Product)

                        objTableRowInvoiceItem.SizeF = .Rows.FirstRow.SizeF

                        ' Because the index grows by one after each insert, payments appear in
                        ' data order rather than reversed. Style and cell sizes are then copied
                        ' from the first row's cells.
                        .Rows.Insert(idetailsrowindex, objTableRowInvoiceItem)
                        objTableCell_InvoiceItem_Dealer_Name.Styles.Style = CType(.Rows.FirstRow, XRTableRow).Cells(0).Styles.Style
                        objTableCell_InvoiceItem_Product.Styles.Style = CType(.Rows.FirstRow, XRTableRow).Cells(1).Styles.Style
                        objTableCell_InvoiceItem_Dealer_Name.SizeF = .Rows.FirstRow.Cells(0).SizeF
                        objTableCell_InvoiceItem_Product.SizeF = .Rows.FirstRow.Cells(1).SizeF

                        irowPayments = irowPayments + 1
                        idetailsrowindex = idetailsrowindex + 1
                    Next

                    .EndInit()
                End With
            End If
        End If

    End Sub

#End Region


End Class
End Namespace
