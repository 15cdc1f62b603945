' Builds a printable payment receipt by filling a DevExpress report layout from a payment record,
' the invoice that payment is linked to, and the practice preferences. A caller constructs it with
' a payment GUID, loads a layout with LoadPaymentTemplate, calls FillPayment, and then calls Print
' or ShowPreview. FillPayment reads the payment view and follows the general-ledger payment to its
' invoice. It then loads an InvoiceDS for that invoice and runs a fixed chain of Process and Get
' steps, each writing text into template controls. Controls looked up by name with FindControl are
' skipped when the layout lacks them, while some fields are written through the template's typed
' members. The template, payment view and invoice dataset are shared fields that FillPayment sets
' before any step reads them.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI

Namespace vellaLix.UI
Public Class PaymentHelper

    ''' <summary>
    ''' The report being filled; every step writes into this one instance, and Print and ShowPreview
    ''' render whatever state FillPayment left in it.
    ''' </summary>
    Private _payTemplate As New PaymentTemplate
    ''' <summary>
    ''' Rows of the payment print view for the payment GUID; all readers use only row 0.
    ''' </summary>
    Private _payDS As XPDataView
    ''' <summary>
    ''' Invoice dataset created in FillPayment from _invoiceGUID; its tables (InvoiceItems, Address,
    ''' Location, Users, ProviderDetails, Referral) feed the later steps.
    ''' </summary>
    Private _invoiceDS As InvoiceDS
    Private _paymentGUID As Guid
    ''' <summary>
    ''' Written as a side effect of GetInvoiceGUID and then read by FillPayment to build the invoice
    ''' dataset.
    ''' </summary>
    Private _invoiceGUID As Guid
    Private _locationID As Integer
    ''' <summary>
    ''' Filled only by LogoExists when the preference path points at an existing file, and read by
    ''' ProcessLogo right after that check.
    ''' </summary>
    Private LogoFile As String = String.Empty

    ''' <summary>
    ''' With this constructor _paymentGUID stays Guid.Empty, so FillPayment returns -1 without
    ''' loading anything.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Call this before FillPayment, because every fill step writes into the controls of the layout
    ''' loaded here.
    ''' </summary>
    Public Sub LoadPaymentTemplate(PaymentTemplate As String)
        ' Loads the template used to print the payment
        _payTemplate.LoadLayout(PaymentTemplate)

    End Sub

    ''' <summary>
    ''' Maps the printed payment to its invoice by querying GeneralLedgerPayment records with the
    ''' payment's GLGUID and taking the first whose GLPaymentForGLGUID reference is set.
    ''' </summary>
    Private Function GetInvoiceGUID() As Guid
        ' Gets the InvoiceGUID related to the PaymentGUID passed to the print preview construction
        Dim GLGUIDVariable As Guid
        ' Reset first so a payment with no linked record reports Guid.Empty rather than an invoice
        ' left over from an earlier call.
        _invoiceGUID = Guid.Empty
        ' Requires _payDS to hold at least one row, which FillPayment checks before calling here.
        GLGUIDVariable = CType(_payDS.Item(0)("GLGUID"), Guid)
        Dim _session As New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim _payments As New XPCollection(Of GeneralLedgerPayment)(_session, GeneralLedgerPayment.Fields.GLGUID = GLGUIDVariable)

        For Each _payment As GeneralLedgerPayment In _payments
            If Not IsNothing(_payment.GLPaymentForGLGUID) Then
                _invoiceGUID = _payment.GLPaymentForGLGUID.GLGUID
                ' The first linked record wins; any further matches are ignored.
                Return _invoiceGUID

            End If
        Next

        Return _invoiceGUID
    End Function

    ''' <summary>
    ''' Returns -1 on any failure: no payment GUID, no payment rows, no linked invoice, a nonzero
    ''' InvoiceDS.Fill result, no invoice items, or a practitioner or invoice-detail step failing.
    ''' On success it reaches End Function and returns Integer's default, 0.
    ''' </summary>
    Public Function FillPayment() As Integer
        If _paymentGUID <> Guid.Empty Then
            ' The GUID is formatted straight into the WHERE clause passed to the view's GetData.
            _payDS = vwPaymentPrint_PayOnly.GetData(String.Format("WHERE GLGUID = '{0}'", _paymentGUID.ToString))
            If _payDS.Count = 0 Then
                Return -1
            Else
                If Guid.Empty.Equals(GetInvoiceGUID) Then
                    ' The user is told why only in this failure case; every other -1 return is
                    ' silent.
                    DevExpress.XtraEditors.XtraMessageBox.Show("No Invoice associated with this payment.  Please select an Invoice before continuing", "No Invoice associated", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1

                End If
                _invoiceDS = New InvoiceDS(_invoiceGUID)

                ' InvoiceDS.Fill reports success as 0, so any other value aborts the receipt.
                If _invoiceDS.Fill <> 0 Then
                    Return -1
                End If

                If _invoiceDS.InvoiceItems.Rows.Count = 0 Then
                    Return -1
                End If

                ProcessAddress()


                ' Practitioner qualification rows may be removed from PractitionerDetailsTable
                ' here, before ProcessProviderDetails appends provider rows below the table's last
                ' row.
                If GetPractitionerInfo() = -1 Then Return -1
                ' Also binds the report to the invoice items table, so the detail band lists those
                ' rows.
                If GetInvoiceDetails() = -1 Then Return -1

                ProcessProviderDetails()

                ProcessABN()
                ' This step writes the practice name into LOGO_TEXT, and ProcessLogo runs
                ' afterwards, so the logo step decides whether that text stays visible.
                ProcessPracticeName()
                ProcessPayment()

                ProcessLocationDetails()
                ProcessReferrer()

                ProcessLogo()

                ' Runs last, so it overwrites the client name ProcessPayment wrote, using the same
                ' first-name space last-name format.
                _payTemplate.ClientFullName.Text = String.Format("{0} {1}", DirectCast(_payDS.Item(0)("FirstName"), String), DirectCast(_payDS.Item(0)("LastName"), String))

            End If
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Copies the first invoice item's GLID and transaction date into the header, then binds the
    ''' report to the invoice items. It returns -1 only when that table is empty.
    ''' </summary>
    Private Function GetInvoiceDetails() As Integer

        If _invoiceDS.InvoiceItems.Rows.Count = 0 Then Return -1

        Dim invoiceRow As DataRow
        invoiceRow = _invoiceDS.InvoiceItems.Rows(0)

        If _payTemplate.FindControl("InvoiceIDValue", True) IsNot Nothing Then
            If Not IsDBNull(invoiceRow("GLID")) Then
                _payTemplate.FindControl("InvoiceIDValue", True).Text = invoiceRow("GLID").ToString
            Else
                _payTemplate.FindControl("InvoiceIDValue", True).Text = String.Empty

            End If
        End If

        If _payTemplate.FindControl("InvoiceDate", True) IsNot Nothing Then
            If Not IsDBNull(invoiceRow("GLTransactionDateTime")) Then
                ' ToShortDateString follows the current culture, so the printed date format
                ' depends on the machine's regional settings.
                _payTemplate.FindControl("InvoiceDate", True).Text = CType(invoiceRow("GLTransactionDateTime"), DateTime).ToShortDateString
            Else
                _payTemplate.FindControl("InvoiceDate", True).Text = String.Empty

            End If
        End If

        invoiceRow = Nothing
        ' Setting DataSource and DataMember here ties the report's data-bound bands to
        ' InvoiceItems, one band row per invoice item.
        _payTemplate.DataSource = _invoiceDS
        _payTemplate.DataMember = _invoiceDS.InvoiceItems.TableName
        Return 0

    End Function


    ''' <summary>
    ''' Writes one address row into the client address fields. A null column clears its field rather
    ''' than leaving text from the layout in place.
    ''' </summary>
    Private Sub GetAddressInfo(rowindex As Integer)
        Dim row As DataRow
        row = _invoiceDS.Address.Rows(rowindex)

        If _payTemplate.FindControl("ClientAddressLine1Value", True) IsNot Nothing Then
            If Not IsDBNull(row("AddressLine1")) Then
                _payTemplate.FindControl("ClientAddressLine1Value", True).Text = DirectCast(row("AddressLine1"), String)
            Else
                _payTemplate.FindControl("ClientAddressLine1Value", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("ClientAddressLine2Value", True) IsNot Nothing Then
            If Not IsDBNull(row("AddressLine2")) Then
                _payTemplate.FindControl("ClientAddressLine2Value", True).Text = DirectCast(row("AddressLine2"), String)
            Else
                _payTemplate.FindControl("ClientAddressLine2Value", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("ClientSuburbPostcode", True) IsNot Nothing Then
            ' Suburb and postcode print only when PostcodeGUID is present. For example, suburb
            ' "Carlton" and postcode "3053" give "Carlton 3053".
            If Not IsDBNull(row("PostcodeGUID")) Then
                _payTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Format("{0} {1}", DirectCast(row("Suburb"), String), DirectCast(row("Postcode"), String))
            Else
                _payTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Empty
            End If
        End If

        row = Nothing
    End Sub

    ''' <summary>
    ''' Chooses which address row to print from the row count: none clears all three client address
    ''' fields, and one or more prints the first row.
    ''' </summary>
    Private Sub ProcessAddress()

        Select Case _invoiceDS.Address.Rows.Count
            Case 0
                If _payTemplate.FindControl("ClientAddressLine1Value", True) IsNot Nothing Then
                    _payTemplate.FindControl("ClientAddressLine1Value", True).Text = String.Empty
                End If

                If _payTemplate.FindControl("ClientAddressLine2Value", True) IsNot Nothing Then
                    _payTemplate.FindControl("ClientAddressLine2Value", True).Text = String.Empty
                End If

                If _payTemplate.FindControl("ClientSuburbPostcode", True) IsNot Nothing Then
                    _payTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Empty
                End If

            Case 1
                GetAddressInfo(0)
                Exit Sub

            Case Else
                ' With several addresses, only row 0 is printed and the rest are ignored.
                GetAddressInfo(0)

        End Select

    End Sub

    ''' <summary>
    ''' Fills the provider-number label from the first Location row, then adds one
    ''' PractitionerDetailsTable row per ProviderDetails row.
    ''' </summary>
    Private Sub ProcessProviderDetails()

        'Process Provider Number connected to the treating location
        If _payTemplate.FindControl("PractitionerProviderNumberValue", True) IsNot Nothing Then
            If Not IsDBNull(_invoiceDS.Location.Rows(0)("Location")) Then
                ' The Location column is wrapped in parentheses with a leading space, so "Main
                ' Clinic" prints as " (Main Clinic)".
                _payTemplate.FindControl("PractitionerProviderNumberValue", True).Text = " (" & CType(_invoiceDS.Location.Rows(0)("Location"), String) & ")"
            Else
                _payTemplate.FindControl("PractitionerProviderNumberValue", True).Text = String.Empty
            End If
        End If

        'Process Practitioners Provider Details
        Dim tableString As String = String.Empty
        If _payTemplate.FindControl("PractitionerDetailsTable", True) IsNot Nothing Then
            If _invoiceDS.ProviderDetails.Rows.Count > 0 Then
                For Each r As DataRow In _invoiceDS.ProviderDetails.Rows
                    ' Each pass inserts a new row below the current last row, and the next line
                    ' writes into that new last row, so entries appear in dataset order beneath
                    ' the layout's existing rows.
                    CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).InsertRowBelow(CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).Rows.LastRow)
                    ' One entry reads like "Fund A - 12345" followed by a line break. A DBNull in
                    ' either column would fail the DirectCast to String.
                    tableString = String.Format("{0} - {1}", DirectCast(r("HealthFund"), String), DirectCast(r("ProviderNumber"), String) & vbNewLine)
                    CType(CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).Rows.LastRow.Cells(0), DevExpress.XtraReports.UI.XRTableCell).Text = tableString
                Next
            Else
                ' With no provider details, the table's last row is removed so that row is not
                ' printed empty.
                CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).Rows.Remove(CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).Rows.LastRow)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the payment to print; nothing is queried until FillPayment runs.
    ''' </summary>
    Public Sub New(PaymentGUID As Guid, LocationID As Integer)
        _paymentGUID = PaymentGUID
        _locationID = LocationID

    End Sub

    Public Sub Print()
        _payTemplate.Print()
    End Sub

    ''' <summary>
    ''' Selects the ABN source from the invoice practitioner's UserUseBusinessABN flag: True uses
    ''' the practice ABN from preferences, and False uses that practitioner's UserABN column.
    ''' </summary>
    Private Sub ProcessABN()
        'Use either the business ABN or the practitioner's ABN
        Dim useBusABN As Boolean = True
        If _payTemplate.FindControl("ABNValue", True) IsNot Nothing Then
            ' Case useBusABN matches when UseBusinessABN returns True, because useBusABN is always
            ' True.
            Select Case UseBusinessABN()
                Case useBusABN
                    If Not String.IsNullOrEmpty(My.MyApplication.MPS.ABN) Then
                        _payTemplate.FindControl("ABNValue", True).Text = My.MyApplication.MPS.ABN
                        Exit Sub
                    End If
                    ' Reached only when the practice ABN preference is empty, so the field is
                    ' blanked instead of keeping layout text.
                    _payTemplate.FindControl("ABNValue", True).Text = String.Empty

                Case Else
                    'Use the User's ABN
                    If Not IsDBNull(_invoiceDS.Users.Rows(0)("UserABN")) Then
                        _payTemplate.FindControl("ABNValue", True).Text = DirectCast(_invoiceDS.Users.Rows(0)("UserABN"), String)
                    Else
                        _payTemplate.FindControl("ABNValue", True).Text = String.Empty
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Looks up the first Users row's UserID in a fresh XPO session and returns that user's
    ''' UserUseBusinessABN value. Item(0) is read directly, so at least one matching user record
    ''' must exist.
    ''' </summary>
    Private Function UseBusinessABN() As Boolean
        Dim sess As New DevExpress.Xpo.Session(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim user As New DevExpress.Xpo.XPView(sess, GetType(Users))

        ' The integer ID is concatenated into the criteria string, giving text such as "UserID =
        ' 42".
        user.CriteriaString = "UserID = " & DirectCast(_invoiceDS.Users.Rows(0)("UserID"), Integer)
        user.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("UserID", DevExpress.Xpo.SortDirection.None, "[UserID]", False, True), _
                                                                    New DevExpress.Xpo.ViewProperty("UserUseBusinessABN", DevExpress.Xpo.SortDirection.None, "[UserUseBusinessABN]", False, True)})
        Return CType(user.Item(0)("UserUseBusinessABN"), Boolean)
    End Function


    ''' <summary>
    ''' Copies the first Location row into the practice location fields. Each field with an "a"
    ''' suffix receives the same value as its unsuffixed twin, so a layout can show the details in
    ''' two places.
    ''' </summary>
    Private Function ProcessLocationDetails() As Integer
        'Set the treating location param
        Dim row As DataRow
        row = _invoiceDS.Location.Rows(0)

        If _payTemplate.FindControl("lblLocation", True) IsNot Nothing Then
            If Not IsDBNull(row("Location")) Then
                _payTemplate.FindControl("lblLocation", True).Text = CType(row("Location"), String)
            Else
                _payTemplate.FindControl("lblLocation", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationAddress1", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationAddressLine1")) Then
                _payTemplate.FindControl("PracticeLocationAddress1", True).Text = CType(row("LocationAddressLine1"), String)
            Else
                _payTemplate.FindControl("PracticeLocationAddress1", True).Text = String.Empty
            End If

        End If

        If _payTemplate.FindControl("PracticeLocationAddress1a", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationAddressLine1")) Then
                _payTemplate.FindControl("PracticeLocationAddress1a", True).Text = CType(row("LocationAddressLine1"), String)
            Else
                _payTemplate.FindControl("PracticeLocationAddress1a", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationAddress2", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationAddressLine2")) Then
                _payTemplate.FindControl("PracticeLocationAddress2", True).Text = CType(row("LocationAddressLine2"), String)
            Else
                _payTemplate.FindControl("PracticeLocationAddress2", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationAddress2a", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationAddressLine2")) Then
                _payTemplate.FindControl("PracticeLocationAddress2a", True).Text = CType(row("LocationAddressLine2"), String)
            Else
                _payTemplate.FindControl("PracticeLocationAddress2a", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationSuburb", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationPostcode")) AndAlso Not IsDBNull(row("LocationSuburb")) Then
                ' Both suburb and postcode must be non-null. The suburb is proper-cased by
                ' StrConv, so "NORTH SYDNEY" with "2060" prints "North Sydney 2060".
                _payTemplate.FindControl("PracticeLocationSuburb", True).Text = StrConv(CType(row("LocationSuburb"), String), vbProperCase) & " " & CType(row("LocationPostcode"), String)
            Else
                _payTemplate.FindControl("PracticeLocationSuburb", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationSuburba", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationPostcode")) AndAlso Not IsDBNull(row("LocationSuburb")) Then
                _payTemplate.FindControl("PracticeLocationSuburba", True).Text = StrConv(CType(row("LocationSuburb"), String), vbProperCase) & " " & CType(row("LocationPostcode"), String)
            Else
                _payTemplate.FindControl("PracticeLocationSuburba", True).Text = String.Empty
            End If
        End If


        If _payTemplate.FindControl("PracticeLocationPhone", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationPhone")) Then
                _payTemplate.FindControl("PracticeLocationPhone", True).Text = CType(row("LocationPhone"), String)
            Else
                _payTemplate.FindControl("PracticeLocationPhone", True).Text = String.Empty
            End If
        End If


        If _payTemplate.FindControl("PracticeLocationPhonea", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationPhone")) Then
                _payTemplate.FindControl("PracticeLocationPhonea", True).Text = CType(row("LocationPhone"), String)
            Else
                _payTemplate.FindControl("PracticeLocationPhonea", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationFax", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationFax")) Then
                _payTemplate.FindControl("PracticeLocationFax", True).Text = CType(row("LocationFax"), String)
            Else
                _payTemplate.FindControl("PracticeLocationFax", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PracticeLocationEmail", True) IsNot Nothing Then
            If Not IsDBNull(row("LocationEmail")) Then
                _payTemplate.FindControl("PracticeLocationEmail", True).Text = CType(row("LocationEmail"), String)
            Else
                _payTemplate.FindControl("PracticeLocationEmail", True).Text = String.Empty
            End If
        End If

        row = Nothing
        Return 0
    End Function

    ''' <summary>
    ''' Shows the logo image when a logo file exists and the layout has LOGO_HERE. Otherwise it
    ''' falls back to showing the practice name in LOGO_TEXT and hides the picture box.
    ''' </summary>
    Private Sub ProcessLogo()
        Dim logoPic As Boolean = (_payTemplate.FindControl("LOGO_HERE", True) IsNot Nothing)
        Dim logoText As Boolean = (_payTemplate.FindControl("LOGO_TEXT", True) IsNot Nothing)
        ' LogoExists must run before ImageUrl is set, because it is what copies the preference
        ' path into LogoFile.
        If LogoExists() Then
            If logoPic Then
                'There is a logo and the LOGO_HERE is on the template - insert logo and bring it to the front
                CType(_payTemplate.FindControl("LOGO_HERE", True), DevExpress.XtraReports.UI.XRPictureBox).ImageUrl = LogoFile
                ' BringToFront keeps the picture above LOGO_TEXT when both occupy the same area of
                ' the layout.
                _payTemplate.FindControl("LOGO_HERE", True).BringToFront()
                If logoText Then
                    'Hide the LOGO_TEXT ready to send to printer ONLY IF IT EXISTS
                    _payTemplate.FindControl("LOGO_TEXT", True).Visible = False
                    Exit Sub
                End If
            Else
                'There is a logo file but no LOGO_HERE on the template
                NoLogoFile(logoPic, logoText)
                Exit Sub
            End If
        Else
            'There is no logo file
            NoLogoFile(logoPic, logoText)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Parameters say whether LOGO_HERE and LOGO_TEXT exist in the layout, so each control is
    ''' touched only if FindControl found it.
    ''' </summary>
    Private Sub NoLogoFile(LOGOHERE As Boolean, LOGOTEXT As Boolean)
        'There is no logo file to print - if LOGO_TEXT exists then show the practice name from the preferences
        If LOGOTEXT = True Then _payTemplate.FindControl("LOGO_TEXT", True).Text = My.MyApplication.MPS.PracticeName
        If LOGOTEXT = True Then _payTemplate.FindControl("LOGO_TEXT", True).BringToFront()
        If LOGOHERE = True Then _payTemplate.FindControl("LOGO_HERE", True).Visible = False
    End Sub


    ''' <summary>
    ''' Writes the payment's number, date, recording user, client name, payment type and amount from
    ''' payment row 0 into the receipt header.
    ''' </summary>
    Private Function ProcessPayment() As Integer
        Dim payRow As DataViewRecord
        payRow = _payDS.Item(0)
        If Not IsDBNull("GLID") Then
            ' GLID is cast to Integer, so the number prints without grouping, for example 1042.
            _payTemplate.PaymentIDValue.Text = DirectCast(payRow.Item("GLID"), Integer).ToString
        Else
            _payTemplate.PaymentIDValue.Text = String.Empty
        End If

        If Not IsDBNull("GLTransactionDateTime") Then
            _payTemplate.PaymentDate.Text = DirectCast(payRow.Item("GLTransactionDateTime"), Date).ToShortDateString
        Else
            _payTemplate.PaymentDate.Text = String.Empty
        End If

        If Not IsDBNull("GLEntryCreatedBy") Then
            ' The creator's integer ID is resolved to a display name by GetPaymentUserName.
            _payTemplate.UserFullName.Text = GetPaymentUserName(DirectCast(payRow.Item("GLEntryCreatedBy"), Integer))
        Else
            _payTemplate.UserFullName.Text = String.Empty
        End If

        If Not IsDBNull("ClientFirstLastName") Then
            _payTemplate.ClientFullName.Text = DirectCast(payRow.Item("FirstName"), String) & " " & DirectCast(payRow.Item("LastName"), String)
        Else
            _payTemplate.ClientFullName.Text = String.Empty
        End If

        If _payTemplate.FindControl("PaymentType", True) IsNot Nothing Then
            If Not IsDBNull("GLPaymentTypeGUID") Then
                ' The payment-type GUID is resolved to its name through GetPaymentType.
                _payTemplate.FindControl("PaymentType", True).Text = GetPaymentType(CType(payRow.Item("GLPaymentTypeGUID"), Guid))
            Else
                _payTemplate.FindControl("PaymentType", True).Text = String.Empty
            End If
        End If

        If _payTemplate.FindControl("PaidAmount", True) IsNot Nothing Then
            If Not IsDBNull("GLAmount") Then
                ' The "c" format uses the current culture's currency settings, so 45.5 prints as
                ' "$45.50" under an English-Australian culture.
                _payTemplate.FindControl("PaidAmount", True).Text = DirectCast(payRow.Item("GLAmount"), Decimal).ToString("c")
            Else
                _payTemplate.FindControl("PaidAmount", True).Text = "$0.00"
            End If
        End If

        payRow = Nothing
    End Function

    ''' <summary>
    ''' Loads the user by primary key and returns UserFirstLastName. Any exception, including a
    ''' missing user, yields an empty string so the receipt still prints.
    ''' </summary>
    Private Function GetPaymentUserName(gLEntryCreatedBy As Integer) As String
        Try
            Dim s As New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
            Dim user As Users
            user = s.GetObjectByKey(Of Users)(gLEntryCreatedBy)
            Return user.UserFirstLastName
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Loads the payment type by its GUID key and returns its display name. This lookup has no
    ''' exception handling, unlike GetPaymentUserName.
    ''' </summary>
    Private Function GetPaymentType(PaymentTypeGUID As Guid) As String

        Dim s As New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim payType As PaymentTypes
        payType = s.GetObjectByKey(Of PaymentTypes)(PaymentTypeGUID)
        Return payType.PaymentType

    End Function

    ''' <summary>
    ''' LOGO_TEXT is reached through the template's typed member, so the layout must define it,
    ''' while PracticeNameValue is optional and filled only if found.
    ''' </summary>
    Private Sub ProcessPracticeName()
        'Add the practice name from the preferences
        If Not String.IsNullOrEmpty(My.MyApplication.MPS.PracticeName) Then
            _payTemplate.LOGO_TEXT.Text = My.MyApplication.MPS.PracticeName
        Else
            _payTemplate.LOGO_TEXT.Text = String.Empty
        End If

        If _payTemplate.FindControl("PracticeNameValue", True) IsNot Nothing Then
            If String.IsNullOrEmpty(My.MyApplication.MPS.PracticeName) Then
                _payTemplate.FindControl("PracticeNameValue", True).Text = String.Empty
                Exit Sub
            Else
                _payTemplate.FindControl("PracticeNameValue", True).Text = My.MyApplication.MPS.PracticeName
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the referrer name, provider number and referral date from the first Referral row,
    ''' printing "N/A" when there is no referral or a column is null.
    ''' </summary>
    Private Sub ProcessReferrer()

        If _invoiceDS.Referral.Rows.Count = 0 Then
            _payTemplate.ReferrerFullName.Text = "N/A"
            _payTemplate.ReferrerProviderNo.Text = "N/A"
            _payTemplate.ReferralDate.Text = "N/A"
            Exit Sub
        End If

        Dim row As DataRow
        row = _invoiceDS.Referral.Rows(0)

        If Not IsDBNull(row("ReferrerFullName")) Then
            _payTemplate.ReferrerFullName.Text = DirectCast(row("ReferrerFullName"), String)
        Else
            _payTemplate.ReferrerFullName.Text = "N/A"
        End If

        If Not IsDBNull(row("ReferrerProviderID")) Then
            _payTemplate.ReferrerProviderNo.Text = DirectCast(row("ReferrerProviderID"), String)
        Else
            _payTemplate.ReferrerProviderNo.Text = "N/A"
        End If

        If Not IsDBNull(row("ReferralDate")) Then
            _payTemplate.ReferralDate.Text = DirectCast(row("ReferralDate"), DateTime).ToShortDateString
        Else
            _payTemplate.ReferralDate.Text = "N/A"
        End If

        row = Nothing
    End Sub

    ''' <summary>
    ''' Shows the filled report in the ribbon print-preview window, which allows printing from
    ''' there.
    ''' </summary>
    Public Sub ShowPreview()
        _payTemplate.ShowRibbonPreview()

    End Sub

    ''' <summary>
    ''' Returns True only when the preference path is non-empty and the file exists, and records
    ''' that path in LogoFile for ProcessLogo.
    ''' </summary>
    Private Function LogoExists() As Boolean
        If My.MyApplication.MPS.PracticeLogoFile <> String.Empty Then
            If My.Computer.FileSystem.FileExists(My.MyApplication.MPS.PracticeLogoFile) Then
                LogoFile = My.MyApplication.MPS.PracticeLogoFile
                Return True
            Else
                Return False
            End If

        Else
            Return False

        End If

    End Function


    ''' <summary>
    ''' Returns -1 when the first invoice item has no practitioner ID. Otherwise it writes the first
    ''' Users row's name into both practitioner name fields and fills the two qualification lines.
    ''' </summary>
    Private Function GetPractitionerInfo() As Integer
        Dim userRow As DataRow

        If IsDBNull(_invoiceDS.InvoiceItems.Rows(0)("GLPractitionerID")) Then Return -1

        userRow = _invoiceDS.Users.Rows(0)

        'Add Practitioner Names
        If _payTemplate.FindControl("PractionerName1Value", True) IsNot Nothing Then
            ' UserFirstName and UserLastName are cast without a DBNull check, so both must be
            ' populated.
            _payTemplate.FindControl("PractionerName1Value", True).Text = String.Format("{0} {1}", DirectCast(userRow("UserFirstName"), String), DirectCast(userRow("UserLastName"), String))
        End If

        If _payTemplate.FindControl("PractitionerFullNameValue", True) IsNot Nothing Then
            _payTemplate.FindControl("PractitionerFullNameValue", True).Text = String.Format("{0} {1}", DirectCast(userRow("UserFirstName"), String), DirectCast(userRow("UserLastName"), String))
        End If

        If _payTemplate.FindControl("PractionerQuals2Value", True) IsNot Nothing Then
            If Not IsDBNull(userRow("PractitionerQualifications2")) Then
                _payTemplate.FindControl("PractionerQuals2Value", True).Text = DirectCast(userRow("PractitionerQualifications2"), String)
            Else
                'Remove the row
                If _payTemplate.FindControl("PractitionerDetailsTable", True) IsNot Nothing Then
                    CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).SuspendLayout()
                    ' A missing second qualification removes that control's parent table row, so
                    ' no blank line is printed. SuspendLayout and ResumeLayout bracket the removal
                    ' so the table re-lays out once.
                    CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).Rows.Remove(_payTemplate.FindControl("PractionerQuals2Value", True).Parent)
                    CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).ResumeLayout()
                End If
            End If

            ' This check sits inside the PractionerQuals2Value block, so the first qualification
            ' is processed only when the layout also contains the second-qualification control.
            If _payTemplate.FindControl("PractionerQuals1Value", True) IsNot Nothing Then
                If Not IsDBNull(userRow("PractitionerQualifications1")) Then
                    _payTemplate.FindControl("PractionerQuals1Value", True).Text = DirectCast(userRow("PractitionerQualifications1"), String)
                Else
                    'Remove the row
                    If _payTemplate.FindControl("PractitionerDetailsTable", True) IsNot Nothing Then
                        CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).SuspendLayout()
                        CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).Rows.Remove(_payTemplate.FindControl("PractionerQuals1Value", True).Parent)
                        CType(_payTemplate.FindControl("PractitionerDetailsTable", True), DevExpress.XtraReports.UI.XRTable).ResumeLayout()
                    End If
                End If
            End If
        End If

        userRow = Nothing
        Return 0
    End Function

End Class
End Namespace
