Imports Newtonsoft.Json
Imports CalteBex

''' <summary>
''' The claim sent to the claiming service. The public properties without JsonIgnore are the JSON
''' body; the members marked JsonIgnore carry the invoice, the unit of work and the result for
''' the claim classes that inherit it.
''' </summary>
Public Class MedicareBase
    Public Property type As String
    Public Property patient As patient = New patient
    Public Property flags As flags = New flags
    Public Property provider As provider = New provider
    Public Property location As location = New location
    Public Property referral As referral = New referral
    Public Property items As New List(Of item)

    <JsonIgnore()> Public Property invoice As vellaLix.Data.GeneralLedger
    <JsonIgnore()> Public Property payment As vellaLix.Data.GeneralLedger
    <JsonIgnore()> Public Property _ItemReferral As vellaLix.Data.Referral
    <JsonIgnore()> Public Property _authgroup As Integer
    <JsonIgnore()> Public Property _claimResult As ClaimingResults.ClaimResult
    ''' <summary>
    ''' The unit of work that reads the claim's records and, when the claim is accepted, saves its
    ''' history.
    ''' </summary>
    <JsonIgnore()> Public ReadOnly Property UOW As New DevExpress.Xpo.UnitOfWork

    ''' <summary>
    ''' The service address with {0} for the API version, as Main uses it.
    ''' </summary>
    <JsonIgnore()> Public ReadOnly Property BaseURL As String
        Get
            Return Main.BaseURLSetting
        End Get
    End Property
    <JsonIgnore()> Public ReadOnly Property APIVersion As String
        Get
            Return Main.APIVersion
        End Get
    End Property

    Protected Function POST(url As String, jsonContent As String, cert As Security.Cryptography.X509Certificates.X509Certificate) As String
        Return WebMethods.POST(url, jsonContent, cert)
    End Function

    ''' <summary>
    ''' Finds the active provider record of the invoice's practitioner at the location and takes
    ''' the servicing provider number and the auth group from it.
    ''' </summary>
    ''' <returns>0 if found, -1 otherwise (resultMessage says why)</returns>
    Protected Function GetProvider(ByVal locationID As Integer, ByRef resultMessage As String) As Integer
        Dim pd As vellaLix.Data.ProviderDetails = UOW.FindObject(Of vellaLix.Data.ProviderDetails)(
            DevExpress.Data.Filtering.CriteriaOperator.Parse("User.UserID = ? And Location.LocationID = ? And Active = True", invoice.GLPractitionerID, locationID))
        If IsNothing(pd) OrElse String.IsNullOrEmpty(pd.ProviderNumber) Then
            resultMessage = "No Provider Number defined for the Practitioner at this Location. Please add the Provider Details before attempting to process a claim."
            Return -1
        End If
        If IsNothing(pd.MedicareAuthGroup) Then
            resultMessage = "No Medicare Auth Group defined for the Provider Number " & pd.ProviderNumber & ". Please add the Auth Group before attempting to process a claim."
            Return -1
        End If
        provider.servicing = pd.ProviderNumber
        _authgroup = pd.MedicareAuthGroup.AuthGroupId
        Return 0
    End Function

    ''' <summary>
    ''' Returns the claims already lodged for the appointment that the service has not refused,
    ''' one line each, or an empty string when there are none.
    ''' </summary>
    Protected Function AppointmentPreviouslyClaimed(ByVal appointment As vellaLix.Data.Appointments) As String
        If IsNothing(appointment) Then Return ""
        Dim sb As New System.Text.StringBuilder
        For Each ch In New DevExpress.Xpo.XPCollection(Of vellaLix.Data.MedicareClaimHistory)(UOW,
                DevExpress.Data.Filtering.CriteriaOperator.Parse("InvoiceItem.Appointment.AppointmentGUID = ?", appointment.AppointmentGUID))
            If Not String.IsNullOrEmpty(ch.ClaimID) AndAlso ch.ClaimStatus <> "INVALID" Then
                sb.AppendLine(String.Format("Claim ID {0}, Status {1}", ch.ClaimID, ch.ClaimStatus))
            End If
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Saves one history row per claimed item with the service's answer, and commits.
    ''' </summary>
    Protected Sub RecordResult()
        For Each i As item In items
            Dim ch As New vellaLix.Data.MedicareClaimHistory(UOW)
            ch.MedicareClaimHistoryGUID = Guid.NewGuid
            ch.InvoiceItem = UOW.GetObjectByKey(Of vellaLix.Data.InvoicesItems)(i._InvoiceItem.InvoiceItemGUID)
            ch.Client = UOW.GetObjectByKey(Of vellaLix.Data.Client)(invoice.Client.ClientGUID)
            ch.ClaimID = _claimResult.claimId.ToString
            ch.ClaimTransactionID = _claimResult.transactionId
            ch.AuthGroupID = _authgroup
            ch.itemDistance = i.distance
            ch.ClaimStatus = _claimResult.status
            ch.ClaimNotes = _claimResult.message
            ch.LastStatusCheck = Now()
        Next
        UOW.CommitChanges()
    End Sub
End Class

''' <summary>
''' One claimed service. The members starting with an underscore keep the program's own data for
''' the claim screen and the history; they are not sent.
''' </summary>
Public Class item
    Public Property itemNumber As String
    Public Property [date] As String
    Public Property time As String
    Public Property chargeAmount As Decimal
    Public Property patientContributionAmount As Decimal
    Public Property serviceText As String
    Public Property afterCareOverride As String
    Public Property duplicateServiceOverride As String
    Public Property multipleProcedureOverride As String
    Public Property restrictiveOverride As String
    Public Property distance As Decimal
    Public Property SCPId As String
    Public Property duration As Integer
    Public Property equipmentId As String
    Public Property fieldQuantity As Integer
    Public Property lspNumber As String
    Public Property numberOfPatients As Integer
    Public Property opticalScript As String
    Public Property selfDeemedCode As String
    Public Property secondDeviceInd As String
    Public Property pathology As pathology
    Public Property dental As dental
    Public Property assessmentNotes As assessmentNote()
    Public Property benefit As benefit()

    <JsonIgnore()> Public Property _ItemDescriptionMP As String
    <JsonIgnore()> Public Property _ItemNettPriceMP As Decimal
    <JsonIgnore()> Public Property _ItemDescriptionMBS As String
    <JsonIgnore()> Public Property _ScheduledFeeMBS As Decimal
    <JsonIgnore()> Public Property _Appointment As vellaLix.Data.Appointments
    <JsonIgnore()> Public Property _Referral As vellaLix.Data.Referral
    <JsonIgnore()> Public Property _InvoiceGUID As Guid
    <JsonIgnore()> Public Property _InvoiceItem As vellaLix.Data.InvoicesItems
    <JsonIgnore()> Public Property _ItemIndex As Integer
End Class

''' <summary>
''' Where the service was given: the practice location's name and type (R rooms, H hospital).
''' </summary>
Public Class location
    Public Property name As String
    Public Property type As String
End Class

''' <summary>
''' The body the service answers with when it refuses a request outright.
''' </summary>
Public Class WebError
    Public Property code As String
    Public Property [error] As String
End Class
