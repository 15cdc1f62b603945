' Connects the practice data to a remote claiming web service that is reached with a client
' certificate. It verifies patients, submits bulk bill, DVA, Medicare and VAA claims, checks claim
' status, maintains auth groups and providers, and runs simulation calls. Each public method that
' contacts the service first picks a certificate thumbprint (the current user's own or a registry
' value) and loads the certificate into the shared Cert property. Several of these methods clear
' Cert again once they finish. Claim submission runs in a fixed order: ProcessClaim stores the
' payment and practitioner, a claim object prepares the data, the user confirms it in a
' ClaimDetails dialog, and only then is it sent. All state lives in shared fields, so every caller
' shares the current user, payment and certificate.
Imports CalteBex

Public Class Main
    ''' <summary>
    ''' Set by ProcessClaim and read by the four Process handlers, so those handlers depend on
    ''' ProcessClaim having stored it first.
    ''' </summary>
    Private Shared _paymentDetails As vellaLix.Data.PaymentDetails
    ''' <summary>
    ''' A value of -1 or lower means no user is selected, and MedicareCertificateThumbPrint then
    ''' falls back to the registry thumbprint.
    ''' </summary>
    Private Shared _userID As Integer = -1
    ''' <summary>
    ''' Built-in fallback for BaseURLSetting; the {0} placeholder receives the API version.
    ''' </summary>
    Private Const baseURL As String = "https://api.claiming.com.au/{0}/"
    Private Shared _APIVersion As String
    ''' <summary>
    ''' Overwritten on every read of MedicareCertificateThumbPrint, so it only holds the most
    ''' recently computed value.
    ''' </summary>
    Private Shared _medicareCertificateThumbPrint As String
    ''' <summary>
    ''' Shared by every call; set before each request and cleared by some methods afterwards.
    ''' </summary>
    Private Shared _cert As System.Security.Cryptography.X509Certificates.X509Certificate
    ''' <summary>
    ''' The private constructor stops instances being created, so the class is used only through its
    ''' shared members.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared Property UserID As Integer
        Get
            Return _userID
        End Get
        Set(ByVal value As Integer)
            _userID = value
        End Set
    End Property
    Public Shared ReadOnly Property APIVersion As String
        Get
            If String.IsNullOrEmpty(_APIVersion) Then
                ' Read once and cached, with "v1" passed as the fallback argument; later reads
                ' reuse the cached value as long as it is not empty.
                _APIVersion = Config.GetRegistryValue("ClaimingAPIVersion", "v1")
            End If
            Return _APIVersion
        End Get
    End Property
    Public Shared ReadOnly Property MedicareCertificateThumbPrint As String
        Get
            ' Recomputed on every read, so each access with a selected user runs a database query
            ' for that user's row.
            If UserID > -1 Then
                Dim uow = New DevExpress.Xpo.UnitOfWork
                Dim usrs = New DevExpress.Xpo.XPCollection(Of vellaLix.Data.Users)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("UserID = " & UserID.ToString))
                ' The registry thumbprint wins when the user's row asks for the business
                ' certificate or has no thumbprint of its own; otherwise the user's personal
                ' thumbprint is used.
                If usrs.Item(0).UseBusinessMedicareCertificate Or String.IsNullOrEmpty(usrs.Item(0).UserMedicareCertificateThumbprint) Then
                    _medicareCertificateThumbPrint = Config.GetRegistryValue("MedicareCertificateThumbPrint", "")
                Else
                    _medicareCertificateThumbPrint = usrs.Item(0).UserMedicareCertificateThumbprint
                End If
            Else
                _medicareCertificateThumbPrint = Config.GetRegistryValue("MedicareCertificateThumbPrint", "")
            End If
            Return _medicareCertificateThumbPrint
        End Get
    End Property
    Public Shared ReadOnly Property MedicareCertificateFound As Boolean
        Get
            ' Reading this triggers the full thumbprint lookup above, including the database query
            ' when a user is selected.
            Return MedicareCertificateThumbPrint.Length > 0
        End Get
    End Property

    Public Shared Property Cert As System.Security.Cryptography.X509Certificates.X509Certificate
        Get
            Return _cert
        End Get
        Set(ByVal value As System.Security.Cryptography.X509Certificates.X509Certificate)
            _cert = value
        End Set
    End Property
    Public Shared Function WhoAmI(lUserID As Integer) As String
        ' Setting the shared UserID here means every later call picks this user's certificate
        ' until UserID is changed.
        UserID = lUserID
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Try
            If IsNothing(Cert) Then Throw New CertificateNotFoundError
        Catch ex As Exception
            ' Returns a fixed text instead of throwing, unlike OPV and CheckStatusBase, which let
            ' the exception escape.
            Return "Certificate not found"
        End Try
        ' For example, a base setting ending in /{0}/ with version v1 gives .../v1/whoami.
        Dim uri As String = String.Format("{0}whoami", GetBaseURL)
        Dim sReply As String = ""
        Try
            sReply = WebMethods.WebGET(uri, Cert)
            Dim vendorinfo As ClaimingComAu.RootObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingComAu.RootObject)(sReply)
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Certificate OK - Reply Follows")
            sb.AppendLine("Vendor Id: " & vendorinfo.vendor.id)
            sb.AppendLine("Vendor Name: " & vendorinfo.vendor.name)
            For Each f As String In vendorinfo.vendor.functions
                sb.AppendLine("Vendor Function: " & f)
            Next
            If Not IsNothing(vendorinfo.authGroup) Then
                sb.AppendLine("AuthGroup Id: " & vendorinfo.authGroup.id)
                sb.AppendLine("AuthGroup Name: " & vendorinfo.authGroup.name)
                sb.AppendLine("AuthGroup MinorID: " & vendorinfo.authGroup.minorID)
            End If
            Return sb.ToString
        Catch ex As Exception
            ' Any failure in the request or in parsing returns the raw reply, which is still empty
            ' if WebGET itself threw.
            Return sReply
        End Try
    End Function
    Public Shared Function ProcessClaim(ByVal payDetails As vellaLix.Data.PaymentDetails, ByRef resultMessage As String) As Integer
        _paymentDetails = payDetails
        ' The practitioner on the invoice becomes the current user before the thumbprint is read,
        ' so the certificate matches that practitioner.
        _userID = _paymentDetails.Invoice.GLPractitionerID
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Select Case payDetails.PayMethodName
            Case vellaLix.Data.PayMethod.BulkBill
                Return ProcessBulkBill(resultMessage)
            Case vellaLix.Data.PayMethod.DVA
                Return ProcessDVA(resultMessage)
            Case vellaLix.Data.PayMethod.Medicare
                Return ProcessMedicare(resultMessage)
            Case vellaLix.Data.PayMethod.VAA
                Return ProcessVAA(resultMessage)
            Case Else
                ' An unknown payment method returns -1 and leaves resultMessage as the caller
                ' passed it.
                Return -1
        End Select
    End Function
    Public Shared Function OPV(ByVal _opv As OPV) As ClaimingResults.OPVResult
        ' Null and default-valued properties are left out of the JSON, so only filled-in fields
        ' reach the service.
        Dim sData As String = Newtonsoft.Json.JsonConvert.SerializeObject(_opv, Newtonsoft.Json.Formatting.Indented, New Newtonsoft.Json.JsonSerializerSettings With {.NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore, .DefaultValueHandling = Newtonsoft.Json.DefaultValueHandling.Ignore})
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        If IsNothing(Cert) Then Throw New CertificateNotFoundError
        Dim restulJson As String = WebMethods.POST(String.Format("{0}verify", GetBaseURL), sData, Cert)

        '{"resultCode": "0000", "resultText": "No Medicare card exists with the given number, reference and date of birth.", "dob": null}
        Dim result As ClaimingResults.OPVResult
        Dim msgSource As String = ""
        ' Any other type leaves msgSource empty before it is passed to the OPVResult constructor.
        Select Case _opv.type
            Case "Verify:Medicare"
                msgSource = "Medicare"
            Case "Verify:DVA"
                msgSource = "DVA"
        End Select
        ' "ERROR" is tested before "INVALID", so a reply containing both takes this branch.
        If restulJson.Contains("ERROR") Then
            result = New ClaimingResults.OPVResult(msgSource)
            With result
                ' The code reads the four characters starting at position 13 as an integer. The
                ' message is taken from position 18 for Len-18 characters, which stops one
                ' character before the end; for a 40-character reply that is characters 18 to 39.
                .status.medicare.code = CInt(Mid(restulJson, 13, 4))
                .status.medicare.message = Mid(restulJson, 18, Len(restulJson) - 18)
            End With
        ElseIf restulJson.Contains("INVALID") Then
            result = New ClaimingResults.OPVResult(msgSource)
            With result
                .status.medicare.code = -1
                ' Same slicing as above, but starting at position 22; the code is fixed at -1
                ' because no numeric code is parsed here.
                .status.medicare.message = Mid(restulJson, 22, Len(restulJson) - 22)
            End With
        Else
            ' Checked only after the ERROR and INVALID tests, so a reply containing those words
            ' never reaches this throw.
            If restulJson.Contains("400 Bad Request") Then
                Throw New Exception("Server returned '400 Bad Request'")
            End If
            result = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingResults.OPVResult)(restulJson)
            Dim message As String = ""

            ' Each field the service returns is compared with what was sent. Every difference adds
            ' a line to message showing the service's value, or noting that it has none.
            With _opv
                If Not IsNothing(result.patient) Then
                    If Not .patient.dateOfBirth.Equals(result.patient.dateOfBirth) Then
                        If IsNothing(result.patient.dateOfBirth) Then
                            message &= String.Format("Date Of Birth mismatch : No Date Of Birth recorded at Medicare {0}", vbCrLf)
                        Else
                            message &= String.Format("Date Of Birth mismatch : {0}{1}", result.patient.dateOfBirth, vbCrLf)
                        End If
                    End If
                    If Not .patient.gender.Equals(result.patient.gender) Then
                        If IsNothing(result.patient.gender) Then
                            message &= String.Format("Gender mismatch : No Gender recorded at Medicare {0}", vbCrLf)
                        Else
                            message &= String.Format("Gender mismatch : {0}{1}", result.patient.gender, vbCrLf)
                        End If
                    End If
                    If Not IsNothing(result.patient.name) Then
                        If Not .patient.name.family.Equals(result.patient.name.family) Then
                            message &= String.Format("Last Name mismatch : {0}{1}", result.patient.name.family, vbCrLf)
                        End If
                        If Not .patient.name.first.Equals(result.patient.name.first) Then
                            message &= String.Format("First Name mismatch : {0}{1}", result.patient.name.first, vbCrLf)
                        End If
                    End If

                    If Not IsNothing(result.patient.medicare) Then
                        If Not .patient.medicare.number.Equals(result.patient.medicare.number) Then
                            message &= String.Format("Medicare Number mismatch : {0}{1}", result.patient.medicare.number, vbCrLf)
                        End If
                        If Not .patient.medicare.ref.Equals(result.patient.medicare.ref) Then
                            message &= String.Format("Medicare Reference Number mismatch : {0}{1}", result.patient.medicare.ref, vbCrLf)
                        End If
                    End If
                    ' Medicare mismatch lines are appended before the DVA check, so the DVA
                    ' message below also repeats them, plus any DVA number mismatch.
                    result.status.medicare.message &= vbCrLf & message
                    If Not IsNothing(result.patient.dva) Then

                        If Not .patient.dva.number.Equals(result.patient.dva.number) Then
                            message &= String.Format("DVA Number mismatch : {0}{1}", result.patient.dva.number, vbCrLf)
                        End If
                        result.status.dva.message &= vbCrLf & message
                    End If
                End If
            End With
        End If

        Return result
    End Function

    Private Shared Function ProcessBulkBill(ByRef ResultMessage As String) As Integer
        Dim bbc As New BulkBillClaim
        Dim rm As String = ""
        ' PrepareBulkBill returning 0 means ready. Otherwise its message is handed back with -1
        ' and no dialog is shown.
        If bbc.PrepareBulkBill(_paymentDetails, rm) = 0 Then
            ' The modal dialog is the user's last chance to stop; only OK sends the claim with the
            ' shared Cert.
            If New ClaimDetails(bbc, _paymentDetails).ShowDialog() <> DialogResult.OK Then
                ResultMessage = "Processing Cancelled"
                Return -1
            Else
                Dim procResult As Integer = bbc.ProcessBulkBill(Cert, rm)
                ResultMessage = rm
                Return procResult
            End If
        Else
            ResultMessage = rm
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Same prepare, confirm and send flow as ProcessBulkBill, using a DVAClaim.
    ''' </summary>
    Private Shared Function ProcessDVA(ByRef ResultMessage As String) As Integer
        Dim den As New DVAClaim
        Dim rm As String = ""
        If den.PrepareDVA(_paymentDetails, rm) = 0 Then
            If New ClaimDetails(den, _paymentDetails).ShowDialog() <> DialogResult.OK Then
                ResultMessage = "Processing Cancelled"
                Return -1
            Else
                Dim procResult As Integer = den.ProcessDVA(Cert, rm)
                ResultMessage = rm
                Return procResult
            End If
        Else
            ResultMessage = rm
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Same prepare, confirm and send flow as ProcessBulkBill, using a MedicareClaim.
    ''' </summary>
    Private Shared Function ProcessMedicare(ByRef ResultMessage As String) As Integer
        Dim mcc As New MedicareClaim
        Dim rm As String = ""
        If mcc.PrepareMedicare(_paymentDetails, rm) = 0 Then
            If New ClaimDetails(mcc, _paymentDetails).ShowDialog() <> DialogResult.OK Then
                ResultMessage = "Processing Cancelled"
                Return -1
            Else
                Dim procResult As Integer = mcc.ProcessMedicare(Cert, rm)
                ResultMessage = rm
                Return procResult
            End If
        Else
            ResultMessage = rm
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Same prepare, confirm and send flow as ProcessBulkBill, using a VAAClaim.
    ''' </summary>
    Private Shared Function ProcessVAA(ByRef ResultMessage As String) As Integer
        Dim vc As New VAAClaim
        Dim rm As String = ""
        If vc.PrepareVAA(_paymentDetails, rm) = 0 Then
            If New ClaimDetails(vc, _paymentDetails).ShowDialog() <> DialogResult.OK Then
                ResultMessage = "Processing Cancelled"
                Return -1
            Else
                Dim procResult As Integer = vc.ProcessVAA(Cert, rm)
                ResultMessage = rm
                Return procResult
            End If
        Else
            ResultMessage = rm
            Return -1
        End If
    End Function
    Private Shared Function GetBaseURL() As String
        ' The API version replaces the {0} in the configured address, giving the prefix that every
        ' endpoint path is appended to.
        Return String.Format(BaseURLSetting, APIVersion)
    End Function
    ''' <summary>
    ''' The service address (registry ClaimingBaseURL, with {0} for the API version).
    ''' </summary>
    Friend Shared ReadOnly Property BaseURLSetting As String
        Get
            ' The built-in baseURL constant is passed as the fallback when the registry has no
            ' ClaimingBaseURL value.
            Return Config.GetRegistryValue("ClaimingBaseURL", baseURL)
        End Get
    End Property
    Public Shared Function CheckStatus(ByVal claimID As Object, ByVal medicareClaimHistoryGUID As Object, ByVal authGroupID As Object) As String
        Return CheckStatusBase(claimID, medicareClaimHistoryGUID, authGroupID)
    End Function
    Public Shared Function CheckStatus(ByVal mch As DevExpress.Xpo.XPCollection(Of vellaLix.Data.MedicareClaimHistory)) As String
        ' Only the first history row is used; any other rows in the collection are ignored.
        Return CheckStatusBase(mch.Item(0).ClaimID, mch.Item(0).MedicareClaimHistoryGUID, mch.Item(0).AuthGroupID)
    End Function
    Private Shared Function CheckStatusBase(ByVal claimID As Object, ByVal medicareClaimHistoryGUID As Object, ByVal authGroupID As Object) As String
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        ' The certificate check comes before the ID checks, so a missing certificate throws even
        ' when the IDs are also missing.
        If IsNothing(Cert) Then Throw New CertificateNotFoundError
        If IsNothing(authGroupID) Then Return "No Auth Group ID"
        If IsNothing(claimID) Then Return "No Claim ID"

        ' For example, claimID 123 and authGroupID 456 give {base}claim/123?auth_group=456.
        Dim uri As String = String.Format("{0}claim/{1}?auth_group={2}", GetBaseURL, claimID.ToString, authGroupID.ToString)

        ' This call sits outside the Try, so request failures reach the caller and Cert is not
        ' cleared.
        Dim sReply As String = WebMethods.WebGET(uri, Cert)
        Try
            Dim claim As ClaimingResults.ClaimResult = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingResults.ClaimResult)(sReply)
            ' The caller's history GUID is used only when the service reply did not supply one.
            If IsNothing(claim._medicareClaimHistoryGUID) Then
                claim._medicareClaimHistoryGUID = medicareClaimHistoryGUID.ToString
            End If
            claim.UpdateStatus()
            Cert = Nothing
            Return claim.status
        Catch ex As Exception
            Cert = Nothing
            ' Parsing or update failures return the raw reply text in place of a status.
            Return sReply
        End Try
    End Function
    Public Shared Function AuthGroupAdd(ByVal mag As vellaLix.Data.MedicareAuthGroup) As vellaLix.Data.MedicareAuthGroup
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        ' The AuthGroup object is built with the address and certificate so that its Add call can
        ' send the request itself.
        Dim c As New ClaimingComAu.AuthGroup(GetBaseURL, Cert)
        Dim result As String = c.Add(mag)
        If result.StartsWith("ERR") Then
            ' -1 marks a failed add; the same object passed in is returned either way.
            mag.AuthGroupId = -1
        Else
            ' A successful reply is parsed as a new AuthGroup, and its id and minorID are copied
            ' onto the record.
            c = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingComAu.AuthGroup)(result)
            mag.MinorId = c.minorID
            mag.AuthGroupId = c.id
        End If
        Cert = Nothing
        Return mag
    End Function
    Public Shared Function AuthGroupUpdate(ByVal mag As vellaLix.Data.MedicareAuthGroup) As String
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Dim c As New ClaimingComAu.AuthGroup(GetBaseURL, Cert)
        Dim result As String = c.Update(mag)
        ' Error text is returned unchanged, and any other reply is reduced to "SUCCESS".
        If result.StartsWith("ERR") Then
            Cert = Nothing
            Return result
        Else
            Cert = Nothing
            Return "SUCCESS"
        End If
    End Function
    Public Shared Function ProviderAdd(ByVal pd As vellaLix.Data.ProviderDetails) As String
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Dim provider As New ClaimingComAu.Provider(GetBaseURL, Cert)
        '{ "issues" : [{ "code" : "alert.item", "severity" : "warning", "diagnostics" : "2.0 is unavailable for otherProviderDetails. Will automaticaly retry till available"  }] }
        Dim result As String = provider.Add(pd)
        ' Contains is case-sensitive, so the third test matches only "Unavailable"; the sample
        ' issues reply is caught by the second test instead.
        If result.StartsWith("ERR") OrElse
                result.StartsWith("{""issues""") OrElse
                result.Contains("Unavailable") Then
            Cert = Nothing
            Return result
        Else
            Cert = Nothing
            Return "SUCCESS"
        End If
    End Function
    Public Shared Function ProviderUpdate(ByVal pd As vellaLix.Data.ProviderDetails) As String
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Dim provider As New ClaimingComAu.Provider(GetBaseURL, Cert)
        Dim result As String = provider.Update(pd)
        ' Unlike ProviderAdd, there is no "Unavailable" test, so only ERR or issues replies count
        ' as failures.
        If result.StartsWith("ERR") OrElse
                result.StartsWith("{""issues""") Then
            Cert = Nothing
            Return result
        Else
            Cert = Nothing
            Return "SUCCESS"
        End If
    End Function
    Public Shared Function AuthGroupReport() As Reports.AuthGroupReportData
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Dim argd As New Reports.AuthGroupReportData(GetBaseURL, Cert)
        ' GetReport fetches the JSON, and the returned object is a fresh deserialized instance,
        ' not argd.
        Dim result As Reports.AuthGroupReportData = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Reports.AuthGroupReportData)(argd.GetReport)
        Cert = Nothing
        Return result

    End Function
    Public Shared Function SimulatePayment(ByVal claimid As String, authgroupID As String) As String
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Try
            If IsNothing(Cert) Then Throw New CertificateNotFoundError
        Catch ex As CertificateNotFoundError
            ' Returns the exception's own message, whereas SimulateProcess returns a fixed text.
            Return ex.Message
        End Try
        ' For example, claimid C1 and authgroupID 9 give
        ' {base}payment/simulate?claims=C1&allow_duplicate=true&auth_group=9. Both values are
        ' inserted as given, without URL encoding.
        Dim uri As String = String.Format("{0}payment/simulate?claims={1}&allow_duplicate=true&auth_group={2}", GetBaseURL, claimid, authgroupID)
        Dim sReply As String = ""
        Try
            sReply = WebMethods.POST(uri, "", Cert)
        Catch ex As Exception
            Cert = Nothing
            ' sReply is still empty here because the failed POST never assigned it.
            Return sReply
        End Try
        Cert = Nothing
        Return sReply
    End Function

    Public Shared Function SimulateProcess(claimid As String, authgroupID As String) As String
        Cert = CertificateManager.GetCert(MedicareCertificateThumbPrint)
        Dim sReply As String = ""
        Try
            If IsNothing(Cert) Then Throw New CertificateNotFoundError
        Catch ex As Exception
            ' Cert is already Nothing on this path, so there is nothing to clear.
            Return "Certificate not found"
        End Try
        ' For example, claimid C1 and authgroupID 9 give
        ' {base}claim/C1/simulate/processing?auth_group=9.
        Dim uri As String = String.Format("{0}claim/{1}/simulate/processing?auth_group={2}", GetBaseURL, claimid, authgroupID)
        Try
            sReply = WebMethods.POST(uri, "", Cert)
        Catch ex As Exception
            Cert = Nothing
            Return sReply
        End Try
        Cert = Nothing
        Return sReply
    End Function

    Public Shared Function CleanupMedicareNumber(ByVal number As String) As String
        ' Strips spaces, hyphens, forward slashes and backslashes, so "2123 45670/1" becomes
        ' "2123456701".
        Return Replace(Replace(Replace(Replace(number, " ", ""), "-", ""), "/", ""), "\", "")
    End Function
End Class
