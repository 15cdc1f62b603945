' Builds a filled-in PDF voucher for a payment ledger entry, stores it against the client, and
' then prints or shows it. The constructor copies the payment and its invoice into a
' PaymentDetails bound to a new unit of work. PrintVoucher then chooses a template by comparing
' the payment's type GUID with two fixed values and asks the user through VoucherPrintPreview. On
' Yes or No it hands the details to the matching Process routine, which fills the template's
' fields, saves an encrypted copy to the temp folder and records it for the client. Yes then
' prints the copy and No opens it in a viewer; any other payment type or answer does nothing.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.Pdf
Imports vellaLix.MPPresenter.ApplicationEnums

Namespace vellaLix.UI
Public Class VoucherPrint

    ''' <summary>
    ''' PrintVoucher compares paymentType with this value to choose the BulkBill preview, cheque pay
    ''' method and BulkBill template.
    ''' </summary>
    Private BULKBILL_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222223")
    ''' <summary>
    ''' PrintVoucher compares paymentType with this value to choose the VAA preview, Eftpos pay
    ''' method and VAA template.
    ''' </summary>
    Private VAA_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222226")
    Private paymentType As Guid
    ''' <summary>
    ''' Taken from the payment's client in the constructor and used as the owner when the saved PDF
    ''' is recorded and reopened.
    ''' </summary>
    Private clientGUID As Guid
    Private _uOW As vellaLix.Data.UOWBPA
    Private _payDetails As PaymentDetails
    Private _payment As GeneralLedger

    Public Property uOW As vellaLix.Data.UOWBPA
        Get
            Return _uOW
        End Get
        Set(value As UOWBPA)
            _uOW = value
        End Set
    End Property

    Public Property payDetails As vellaLix.Data.PaymentDetails
        Get
            Return _payDetails
        End Get
        Set(value As vellaLix.Data.PaymentDetails)
            _payDetails = value
        End Set
    End Property

    Public Property payment As vellaLix.Data.GeneralLedger
        Get
            Return _payment
        End Get
        Set(value As vellaLix.Data.GeneralLedger)
            _payment = value
        End Set
    End Property

    ''' <summary>
    ''' Needs a payment with a Client, because the constructor reads its GUID and entry type. The
    ''' invoice is kept only on payDetails, and both Process routines read referrer, referral,
    ''' provider and items from it. PaymentDetails is created inside a new UOWBPA on the default XPO
    ''' data layer, so it belongs to that unit of work and not to the one that loaded the payment.
    ''' </summary>
    Sub New(payment As vellaLix.Data.GeneralLedger, invoice As vellaLix.Data.GeneralLedger)

        paymentType = payment.GLPaymentTypeGUID
        Me.payment = payment
        clientGUID = payment.Client.ClientGUID
        uOW = New UOWBPA(XpoDefault.DataLayer)
        payDetails = New PaymentDetails(uOW)
        With payDetails
            .Amount = payment.GLAmount
            .ClientEntryTypeID = payment.Client.ClientEntryTypeID
            .GLRecord = payment
            .Invoice = invoice
            .LocationID = payment.GLLocationID
            .PractitionerID = payment.GLPractitionerID
            ' Records the signed-in user as the processor of this income entry.
            .ProcessedBy = My.MyApplication.CurrentUser.UserID
            .TransactionType = TransactionType.Income
        End With
    End Sub

    ''' <summary>
    ''' Does nothing unless the payment type matches one of the two GUID fields. Within a match,
    ''' only Yes or No from the preview goes on, and that value is passed through to decide between
    ''' printing and viewing.
    ''' </summary>
    Public Sub PrintVoucher()
        Select Case paymentType
            Case BULKBILL_GUID
                Dim frm As Form = New VoucherPrintPreview("BulkBill")
                frm.StartPosition = FormStartPosition.CenterParent
                Dim DR As DialogResult = frm.ShowDialog()
                If DR = DialogResult.Yes Or DR = DialogResult.No Then
                    ' The pay method is set on the shared payDetails before processing, so each
                    ' voucher path carries its own method.
                    payDetails.PayMethodName = PayMethod.Cheque
                    ProcessBulkBillVoucher(payDetails, DR)
                End If
                Exit Select
            Case VAA_GUID
                Dim frm As Form = New VoucherPrintPreview("VAA")
                frm.StartPosition = FormStartPosition.CenterParent
                Dim DR As DialogResult = frm.ShowDialog()
                If DR = DialogResult.Yes Or DR = DialogResult.No Then
                    payDetails.PayMethodName = PayMethod.Eftpos
                    ProcessVAAVoucher(payDetails, DR)
                End If
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Fills the VAA template by numbered field names: 0 to 3 hold patient data, 4 and 8 referral
    ''' data, 5 the provider, 6 and 7 the referrer, and item rows start at 11.
    ''' </summary>
    Private Sub ProcessVAAVoucher(payDetails As PaymentDetails, rslt As DialogResult)
        Using pdfProcessor As PdfDocumentProcessor = New PdfDocumentProcessor()
            pdfProcessor.LoadDocument(My.MyApplication.MPS.UserFiles & "\Medicare\VAA.pdf")
            Dim formData As PdfFormData = pdfProcessor.GetFormData()
            'Patient 
            Dim client As Client = payDetails.GLRecord.Client
            formData("0").Value = client.ClientFirstLastName
            formData("1").Value  = client.DateOfBirth.ToString("dd/MM/yyyy")
            Dim address As String = payDetails.GLRecord.Client.HomeAddress_SingleLine
            formData("2").Value = address
            formData("3").Value = client.DVANumber
            'Referrer
            Dim referrer As Referrers = payDetails.Invoice.GetReferrer
            ' Referrer, referral and provider are optional here; when one is missing, its fields
            ' keep whatever the template already holds.
            If Not IsNothing(referrer) Then
                formData("6").Value = referrer.ReferrerFullName
                formData("7").Value = referrer.ReferrerProviderID
            End If

            Dim referral As Referral = payDetails.Invoice.GetReferral
            If Not IsNothing(referral) Then
                ' The reason and the date are written only when a reason exists, so a referral
                ' without a reason leaves field 8 unset as well.
                If Not IsNothing(referral.ReferralReason) Then
                    formData("4").Value = referral.ReferralReason.ReferralReason_
                    formData("8").Value = referral.ReferralDate
                End If
            End If
            'Provider
            Dim provider As ProviderDetails = payDetails.Invoice.GetProvider
            If Not IsNothing(provider) Then
                formData("5").Value = provider.User.UserFirstLastName
            End If

            formData("9").Value = ""
            formData("10").Value = "Yes"
            Dim distance As String = ""
            ' Only a distance from a KM item is kept. If several KM items exist, the last one
            ' wins. Each KM item needs at least one MedicareClaimHistory entry, or the index 0
            ' lookup fails.
            For Each item As InvoicesItems In payDetails.Invoice.InvoicesItems
                If item.InvoiceItemCode = "KM" Then distance = item.MedicareClaimHistory(0).itemDistance
            Next


            ' Each non-KM item takes four fields after i: date, code, price and distance. The
            ' first item fills 11 to 14, the second 15 to 18, and six items reach 34, just before
            ' the fixed fields 35 and 36.
            Dim i As Integer = 10
            For Each item As InvoicesItems In payDetails.Invoice.InvoicesItems
                If Not item.InvoiceItemCode = "KM" Then
                    formData((i + 1).ToString).Value = item.Appointment.AppointmentDate.ToString("dd/MM/yyyy")
                    formData((i + 2).ToString).Value = item.InvoiceItemCode
                    ' Pads to three whole digits and two decimals, so 45.5 becomes 045.50.
                    formData((i + 3).ToString).Value = item.InvoiceItemSellPriceTotal.ToString("000.00")
                    If Not distance = "" Then
                        formData((i + 4).ToString).Value = distance
                        ' Clearing distance after use means only the first non-KM item carries the
                        ' KM distance.
                        distance = ""
                    End If
                    i = i + 4
                End If
            Next
            formData("35").Value = "N/A"
            formData("36").Value = "Number"

            ' The filled values are only written into the document here; changes to formData after
            ' this line would not appear in the saved file.
            pdfProcessor.ApplyFormData(formData)


            Dim options As New PdfSaveOptions

            Dim encryptionOpts As New PdfEncryptionOptions
            ' The saved copy may be printed and read for accessibility, but its form fields can no
            ' longer be edited or the document modified.
            encryptionOpts.DataExtractionPermissions = PdfDocumentDataExtractionPermissions.Accessibility
            encryptionOpts.PrintingPermissions = PdfDocumentPrintingPermissions.Allowed
            encryptionOpts.InteractivityPermissions = PdfDocumentInteractivityPermissions.NotAllowed
            encryptionOpts.ModificationPermissions = PdfDocumentModificationPermissions.NotAllowed

            Dim str As New System.Security.SecureString()
            For Each ch As Char In "PDF_OWNER_PASSWORD".ToCharArray
                str.AppendChar(ch)
            Next
            options.EncryptionOptions = encryptionOpts

            Dim tempFolder As String = System.IO.Path.GetTempPath()
            Dim filename As String = System.IO.Path.Combine(tempFolder, "DVA_" & Date.Now.ToString("yyyyMMdd_HHmmss") & ".pdf")

            ' The file name is stamped to the second in the temp folder, and the saved path is
            ' then passed on so the document can be recorded against the client.
            pdfProcessor.SaveDocument(filename, options)

            Dim DBWriteFile As MPPresenter.ClientDocumentSave = New MPPresenter.ClientDocumentSave()
            ' The returned document name, not the temp path, is what the viewer loads on the No
            ' branch.
            Dim docname As String = DBWriteFile.SaveDocumentProcess(clientGUID, filename, My.Computer.FileSystem.GetName(filename), ContactType.Invoice)

            Select Case rslt
                Case DialogResult.Yes
                    ' Printing uses the processor that is still open, so this must happen inside
                    ' the Using block before disposal.
                    pdfProcessor.Print(New PdfPrinterSettings())
                Case Else
                    Dim PDFShow As MPPDFViewer = New MPPDFViewer()
                    PDFShow.LoadPDF(docname, clientGUID)
                    PDFShow.ShowDialog()
            End Select
        End Using
    End Sub

    ''' <summary>
    ''' Fills the BulkBill template, which splits most numbers into one field per character. Each
    ''' split requires the source string to be at least as long as the highest index read.
    ''' </summary>
    Private Sub ProcessBulkBillVoucher(payDetails As PaymentDetails, result As DialogResult)
        Using pdfProcessor As PdfDocumentProcessor = New PdfDocumentProcessor()

            pdfProcessor.LoadDocument(My.MyApplication.MPS.UserFiles & "\Medicare\BulkBill.pdf")
            Dim formData As PdfFormData = pdfProcessor.GetFormData()

            'Patient 
            Dim client As Client = payDetails.GLRecord.Client
            formData("Firstname").Value = client.FirstName
            formData("Surname").Value = client.LastName
            formData("Initial").Value = ""
            ' The home address must come back with at least two entries, for lines one and two.
            Dim a As ArrayList = payDetails.GLRecord.Client.GetHomeAddress
            formData("Add1").Value = a(0)
            formData("Add2").Value = a(1)
            formData("DOB").Value = client.DateOfBirth.ToString("dd/MM/yyyy")
            formData("Exp").Value = "On"

            ' The Medicare number must have at least ten characters, one per box MA1 to MA10.
            formData("MA1").Value = client.MedicareNo.Chars(0).ToString
            formData("MA2").Value = client.MedicareNo.Chars(1).ToString
            formData("MA3").Value = client.MedicareNo.Chars(2).ToString
            formData("MA4").Value = client.MedicareNo.Chars(3).ToString
            formData("MA5").Value = client.MedicareNo.Chars(4).ToString
            formData("MA6").Value = client.MedicareNo.Chars(5).ToString
            formData("MA7").Value = client.MedicareNo.Chars(6).ToString
            formData("MA8").Value = client.MedicareNo.Chars(7).ToString
            formData("MA9").Value = client.MedicareNo.Chars(8).ToString
            formData("MA10").Value = client.MedicareNo.Chars(9).ToString

            formData("Ref").Value = client.MedicareReferenceNumber.ToString

            'Invoice
            Dim item As InvoicesItems = payDetails.Invoice.InvoicesItems(0)
            Dim apptDate As String = item.Appointment.AppointmentDate.ToString("dd/MM/yyyy")
            ' In dd/MM/yyyy the slashes sit at positions 2 and 5, so 0 and 1 are the day, 3 and 4
            ' the month, and 8 and 9 the last two digits of the year.
            formData("DD1").Value = apptDate.Chars(0).ToString
            formData("DD2").Value = apptDate.Chars(1).ToString
            formData("MM1").Value = apptDate.Chars(3).ToString
            formData("MM2").Value = apptDate.Chars(4).ToString
            formData("YY1").Value = apptDate.Chars(8).ToString
            formData("YY2").Value = apptDate.Chars(9).ToString

            'Item 
            formData("Des1").Value = payDetails.Invoice.InvoicesItems(0).InvoiceItemDescription

            ' Item codes fill five child boxes under Item1, so each code needs at least five
            ' characters.
            formData("Item1")("1").Value = item.InvoiceItemCode.Chars(0).ToString
            formData("Item1")("2").Value = item.InvoiceItemCode.Chars(1).ToString
            formData("Item1")("3").Value = item.InvoiceItemCode.Chars(2).ToString
            formData("Item1")("4").Value = item.InvoiceItemCode.Chars(3).ToString
            formData("Item1")("5").Value = item.InvoiceItemCode.Chars(4).ToString

            'money amounts
            Dim amt As String = Format(item.InvoiceItemSellPriceTotal, "000.00")
            ' With the 000.00 format the decimal point is at position 3 and is skipped: 85.2
            ' becomes 085.20, which fills the boxes with 0, 8, 5, 2, 0.
            formData("Ben1")("1").Value = amt.Chars(0).ToString
            formData("Ben1")("2").Value = amt.Chars(1).ToString
            formData("Ben1")("3").Value = amt.Chars(2).ToString
            formData("Ben1")("4").Value = amt.Chars(4).ToString
            formData("Ben1")("5").Value = amt.Chars(5).ToString

            ' A second row is filled only when there are two or more items; a third or later item
            ' is not placed on this form.
            If payDetails.Invoice.InvoicesItems.Count > 1 Then

                Dim item2 As InvoicesItems = payDetails.Invoice.InvoicesItems(1)
                formData("Des2").Value = item2.InvoiceItemDescription

                formData("Item2")("1").Value = item2.InvoiceItemCode.Chars(0).ToString
                formData("Item2")("2").Value = item2.InvoiceItemCode.Chars(1).ToString
                formData("Item2")("3").Value = item2.InvoiceItemCode.Chars(2).ToString
                formData("Item2")("4").Value = item2.InvoiceItemCode.Chars(3).ToString
                formData("Item2")("5").Value = item2.InvoiceItemCode.Chars(4).ToString

                'money amounts
                Dim amt2 As String = Format(item2.InvoiceItemSellPriceTotal, "000.00")
                formData("Ben2")("1").Value = amt2.Chars(0).ToString
                formData("Ben2")("2").Value = amt2.Chars(1).ToString
                formData("Ben2")("3").Value = amt2.Chars(2).ToString
                formData("Ben2")("4").Value = amt2.Chars(4).ToString
                formData("Ben2")("5").Value = amt2.Chars(5).ToString

            End If

            'Referrer
            Dim referrer As Referrers = payDetails.Invoice.GetReferrer
            If Not IsNothing(referrer) Then

                Dim srt As String = referrer.ReferrerFullNameAndTitle & vbNewLine _
                                    & referrer.ReferrerAddressLine1 & Space(1) _
                                    & referrer.ReferrerSuburb & Space(1) _
                                    & referrer.ReferrerPostcode
                formData("RefPrac").Value = srt
                ' The provider ID is split across PN1 to PN8, so it needs at least eight
                ' characters.
                Dim referrerProviderID As String = referrer.ReferrerProviderID
                formData("PN1").Value = referrerProviderID.Chars(0).ToString
                formData("PN2").Value = referrerProviderID.Chars(1).ToString
                formData("PN3").Value = referrerProviderID.Chars(2).ToString
                formData("PN4").Value = referrerProviderID.Chars(3).ToString
                formData("PN5").Value = referrerProviderID.Chars(4).ToString
                formData("PN6").Value = referrerProviderID.Chars(5).ToString
                formData("PN7").Value = referrerProviderID.Chars(6).ToString
                formData("PN8").Value = referrerProviderID.Chars(7).ToString

            End If

            'DomR
            Dim referral As Referral = payDetails.Invoice.GetReferral
            If Not IsNothing(referral) Then

                ' ddMMyy has no separators, so positions 0 to 5 map straight to the day, month and
                ' year boxes under the field group named 2.
                Dim domr As String = referral.ReferralDate.ToString("ddMMyy")
                formData("2")("DD1").Value = domr.Chars(0).ToString
                formData("2")("DD2").Value = domr.Chars(1).ToString
                formData("2")("MM1").Value = domr.Chars(2).ToString
                formData("2")("MM2").Value = domr.Chars(3).ToString
                formData("2")("YY1").Value = domr.Chars(4).ToString
                formData("2")("YY2").Value = domr.Chars(5).ToString
            End If
            'Provider
            Dim provider As ProviderDetails = payDetails.Invoice.GetProvider
            If Not IsNothing(provider) Then
                formData("Provider").Value = provider.User.UserFirstLastName & vbNewLine & provider.ProviderNumber
            End If

            pdfProcessor.ApplyFormData(formData)

            Dim options As New PdfSaveOptions
            Dim encryptionOpts As New PdfEncryptionOptions()
            ' Only interactivity is restricted here, while the VAA copy also sets printing,
            ' extraction and modification permissions.
            encryptionOpts.InteractivityPermissions = PdfDocumentInteractivityPermissions.NotAllowed
            options.EncryptionOptions = encryptionOpts

            Dim tempFolder As String = System.IO.Path.GetTempPath()
            Dim filename As String = System.IO.Path.Combine(tempFolder, "BulkBill_" & Date.Now.ToString("yyyyMMdd_HHmmss") & ".pdf")

            pdfProcessor.SaveDocument(filename, options)

            Dim DBWriteFile As MPPresenter.ClientDocumentSave = New MPPresenter.ClientDocumentSave()
            Dim docname As String = DBWriteFile.SaveDocumentProcess(clientGUID, filename, My.Computer.FileSystem.GetName(filename), ContactType.Invoice)

            ' Same ending as the VAA path: the file is already saved and recorded before Yes
            ' prints it or any other answer opens it in the viewer.
            Select Case result
                Case DialogResult.Yes
                    pdfProcessor.Print(New PdfPrinterSettings())
                Case Else
                    Dim PDFShow As MPPDFViewer = New MPPDFViewer()
                    PDFShow.LoadPDF(docname, clientGUID)
                    PDFShow.ShowDialog()
            End Select
        End Using
    End Sub

End Class
End Namespace
