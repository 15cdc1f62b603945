Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports vellaLix.MPPresenter.ClientPermissions

''' <summary>
''' The client details window. Four units of work keep the parts that are saved apart: the client
''' with its own lists (ClientDetailsUOW), the lookup lists and the values added to them inline
''' (LookupsUOW), the consultation of the chosen appointment (ConsultationsUOW) and the client's
''' contacts and documents (ContactsUOW). What the user may see and change follows the user's
''' ClientAccess row for the client (every area in full when the user may see all clients).
''' </summary>
Public Class ClientPresenter

    ''' <summary>
    ''' The current user's access to the loaded client's areas.
    ''' </summary>
    Public Class ClientAccessLevels
        Public Property Demographics As ClientDemographicVisibility = ClientDemographicVisibility.ReadOnly
        Public Property History As ClientHistoryVisibility = ClientHistoryVisibility.HIDE
        Public Property Consultations As ClientConsultationVisibility = ClientConsultationVisibility.HIDE
        Public Property Documents As ClientDocumentVisibility = ClientDocumentVisibility.HIDE
    End Class

    Private Const ClientImageName As String = "ClientImage"

    Private _view As IClient
    Private _clientDetailsUOW As UOWBPA
    Private _lookupsUOW As UnitOfWork
    Private _consultationsUOW As UnitOfWork
    Private _contactsUOW As UnitOfWork
    Private _clientPermissions As New ClientAccessLevels
    Private _canEditClientPractitioner As Boolean

    Public Sub New(ByVal view As IClient)
        _view = view
        _clientDetailsUOW = New UOWBPA(XpoDefault.DataLayer)
        ReloadLookups()
    End Sub

#Region "Units of work and permissions"

    Public ReadOnly Property ClientDetailsUOW() As UOWBPA
        Get
            Return _clientDetailsUOW
        End Get
    End Property

    Public ReadOnly Property LookupsUOW() As UnitOfWork
        Get
            Return _lookupsUOW
        End Get
    End Property

    ''' <summary>
    ''' Nothing until a consultation is loaded.
    ''' </summary>
    Public ReadOnly Property ConsultationsUOW() As UnitOfWork
        Get
            Return _consultationsUOW
        End Get
    End Property

    ''' <summary>
    ''' Nothing until the contacts are loaded.
    ''' </summary>
    Public ReadOnly Property ContactsUOW() As UnitOfWork
        Get
            Return _contactsUOW
        End Get
    End Property

    Public ReadOnly Property ClientPermissions() As ClientAccessLevels
        Get
            Return _clientPermissions
        End Get
    End Property

    Public ReadOnly Property ClientDemographicsVisibility() As ClientDemographicVisibility
        Get
            Return _clientPermissions.Demographics
        End Get
    End Property

    Public ReadOnly Property ClientHistoryVisibility() As ClientHistoryVisibility
        Get
            Return _clientPermissions.History
        End Get
    End Property

    Public ReadOnly Property ConsultationVisibility() As ClientConsultationVisibility
        Get
            Return _clientPermissions.Consultations
        End Get
    End Property

    ''' <summary>
    ''' The client's practitioner may be changed by a user who may see all clients, or who is the
    ''' client's primary practitioner with full access to the demographics.
    ''' </summary>
    Public ReadOnly Property CanEditClientPractitioner() As Boolean
        Get
            Return _canEditClientPractitioner
        End Get
    End Property

    ''' <summary>
    ''' The client's own folder under the local document folder; body charts and the photo are kept
    ''' there.
    ''' </summary>
    Public ReadOnly Property LocalSaveLocation() As String
        Get
            Return Path.Combine(CalteBex.Config.LocalDocumentFolder, _view.ClientGUID.ToString)
        End Get
    End Property

    Private Shared ReadOnly Property CurrentUserID() As Integer
        Get
            If PermissionsManager.CurrentUser Is Nothing Then Return 0
            Return PermissionsManager.CurrentUser.UserID
        End Get
    End Property

    Private Sub LoadPermissions(ByVal client As Client)
        _clientPermissions = New ClientAccessLevels
        _canEditClientPractitioner = False
        If client Is Nothing Then Return
        Dim demographics, history, consultations, documents As Integer
        Dim primary As Boolean
        If PermissionsManager.HasPermission(PermissionsManager.Permissions.CanSeeAllClients) Then
            demographics = ClientAccess.SecurityLevels.FullAccess : history = demographics : consultations = demographics : documents = demographics
            _canEditClientPractitioner = True
        Else
            Dim ca As ClientAccess = _clientDetailsUOW.FindObject(Of ClientAccess)(CriteriaOperator.Parse("[Client.ClientGUID] = ? And [User.UserID] = ?", client.ClientGUID, CurrentUserID))
            If ca IsNot Nothing Then
                demographics = ca.Demographics : history = ca.History : consultations = ca.Consultations : documents = ca.Documents
                primary = ca.PrimaryPractitioner
            End If
        End If
        With _clientPermissions
            .Demographics = If(demographics = ClientAccess.SecurityLevels.FullAccess, ClientDemographicVisibility.Write, ClientDemographicVisibility.ReadOnly)
            Select Case history
                Case ClientAccess.SecurityLevels.FullAccess : .History = ClientHistoryVisibility.Write
                Case ClientAccess.SecurityLevels.ReadAccess : .History = ClientHistoryVisibility.ReadOnly
                Case Else : .History = ClientHistoryVisibility.HIDE
            End Select
            Select Case consultations
                Case ClientAccess.SecurityLevels.FullAccess : .Consultations = ClientConsultationVisibility.ALL
                Case ClientAccess.SecurityLevels.ReadAccess : .Consultations = ClientConsultationVisibility.ReadOnly
                Case Else : .Consultations = ClientConsultationVisibility.HIDE
            End Select
            Select Case documents
                Case ClientAccess.SecurityLevels.FullAccess : .Documents = ClientDocumentVisibility.ALL
                Case ClientAccess.SecurityLevels.ReadAccess : .Documents = ClientDocumentVisibility.ReadOnly
                Case Else : .Documents = ClientDocumentVisibility.HIDE
            End Select
        End With
        If primary AndAlso demographics = ClientAccess.SecurityLevels.FullAccess Then _canEditClientPractitioner = True
    End Sub

#End Region

#Region "Client"

    ''' <summary>
    ''' Loads the client into a fresh ClientDetailsUOW with its history record (made when it has
    ''' none). An unknown client leaves the view's Client empty.
    ''' </summary>
    Public Sub LoadClient(ByVal clientGUID As Guid)
        _clientDetailsUOW = New UOWBPA(XpoDefault.DataLayer)
        _consultationsUOW = Nothing
        _contactsUOW = Nothing
        Dim client As Client = _clientDetailsUOW.GetObjectByKey(Of Client)(clientGUID)
        LoadPermissions(client)
        If client Is Nothing Then
            _view.Client = Nothing
            Return
        End If
        Dim history As New XPCollection(Of ClientHistory)(_clientDetailsUOW, CriteriaOperator.Parse("[Client.ClientGUID] = ?", clientGUID))
        If history.Count = 0 Then
            history.Add(New ClientHistory(_clientDetailsUOW) With {.Client = client})
        End If
        _view.ClientHistory = history
        _view.Client = client
    End Sub

    ''' <summary>
    ''' Saves the client details. Returns 0 when saved. A client that another user holds locked is
    ''' not saved: an InvalidOperationException names the user.
    ''' </summary>
    Public Function SaveClient() As Integer
        Dim client As Client = _view.Client
        If client Is Nothing Then Return -1
        Dim lockedBy As Integer = LockedByOtherUser(client.ClientGUID)
        If lockedBy <> 0 Then
            Dim user As Users = _clientDetailsUOW.GetObjectByKey(Of Users)(lockedBy)
            Throw New InvalidOperationException(String.Format("{0} is being edited by {1}; the changes were not saved.",
                                                              client.ClientFirstLastName, If(user Is Nothing, "another user", user.UserFirstLastName)))
        End If
        client.ClientLastUpdated = Now
        client.ClientLastUpdatedBy = CurrentUserID
        _clientDetailsUOW.CommitChanges()
        Return 0
    End Function

    ''' <summary>
    ''' The user who holds the client locked, as the database has it now; 0 when it is not locked
    ''' or the current user holds the lock.
    ''' </summary>
    Private Shared Function LockedByOtherUser(ByVal clientGUID As Guid) As Integer
        Using s As New Session(XpoDefault.DataLayer)
            Dim stored As Client = s.GetObjectByKey(Of Client)(clientGUID)
            If stored Is Nothing OrElse Not stored.Locked Then Return 0
            If stored.LockedByUserID = CurrentUserID Then Return 0
            Return stored.LockedByUserID
        End Using
    End Function

    ''' <summary>
    ''' Deletes the client with everything recorded for it, appointments included.
    ''' </summary>
    Public Sub DeleteClient()
        Dim client As Client = _view.Client
        If client Is Nothing Then Return
        Dim uow As UOWBPA = _clientDetailsUOW
        Dim byClient = CriteriaOperator.Parse("[Client.ClientGUID] = ?", client.ClientGUID)
        Dim byClientGUID = CriteriaOperator.Parse("[ClientGUID] = ?", client.ClientGUID)
        For Each appt As Appointments In New XPCollection(Of Appointments)(uow, byClient).ToList
            uow.Delete(appt.AppointmentReminder)
            appt.Delete()
        Next
        uow.Delete(New XPCollection(Of Phone)(uow, byClient))
        uow.Delete(New XPCollection(Of Email)(uow, byClient))
        uow.Delete(New XPCollection(Of Address)(uow, byClient))
        uow.Delete(New XPCollection(Of Referral)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientAccess)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientHistory)(uow, byClient))
        uow.Delete(New XPCollection(Of Contacts)(uow, byClient))
        uow.Delete(New XPCollection(Of Task)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientSegment)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientHealthIdentifier)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientMedicalConditions)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientMedications)(uow, byClient))
        uow.Delete(New XPCollection(Of ClientSupplements)(uow, byClient))
        uow.Delete(New XPCollection(Of HistoryPermission)(uow, byClient))
        uow.Delete(New XPCollection(Of ConsultationPermission)(uow, byClient))
        uow.Delete(New XPCollection(Of DocumentPermission)(uow, byClient))
        uow.Delete(New XPCollection(Of Consultation)(uow, byClientGUID))
        client.Delete()
        uow.CommitChanges()
        _view.Client = Nothing
    End Sub

    ''' <summary>
    ''' Sets the reminder flags of the client's future appointments to the client's reminder
    ''' preferences. Returns one line per appointment changed; "" when none was.
    ''' </summary>
    Public Function UpdateReminders() As String
        Dim client As Client = _view.Client
        If client Is Nothing Then Return ""
        Dim result As New System.Text.StringBuilder
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim future As New XPCollection(Of Appointments)(uow, CriteriaOperator.Parse("[Client.ClientGUID] = ? And [AppointmentStartTime] > ? And [AppointmentCancelled] = False", client.ClientGUID, Now),
                                                            New SortProperty("AppointmentStartTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
            For Each appt As Appointments In future
                Dim reminder As AppointmentReminder = appt.AppointmentReminder.Cast(Of AppointmentReminder).FirstOrDefault
                If reminder Is Nothing Then
                    reminder = New AppointmentReminder(uow) With {.Appointment = appt}
                End If
                If reminder.AppointmentSMSReminder = client.SMS_Reminder AndAlso reminder.AppointmentEmailReminder = client.Email_Reminder AndAlso
                        reminder.AppointmentPhoneReminder = client.Phone_Reminder Then Continue For
                reminder.AppointmentSMSReminder = client.SMS_Reminder
                reminder.AppointmentEmailReminder = client.Email_Reminder
                reminder.AppointmentPhoneReminder = client.Phone_Reminder
                result.AppendLine(String.Format("{0:g}", appt.AppointmentStartTime))
            Next
            uow.CommitChanges()
        End Using
        Return result.ToString
    End Function

#End Region

#Region "Lookups"

    ''' <summary>
    ''' Reads every lookup list afresh into a new LookupsUOW.
    ''' </summary>
    Public Sub ReloadLookups()
        _lookupsUOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.TitleList = SortedList(Of Titles)(_lookupsUOW, "Title")
        _view.BenefitTypeList = SortedList(Of BenefitType)(_lookupsUOW, "BenefitType_")
        _view.InsuranceTypeList = SortedList(Of InsuranceType)(_lookupsUOW, "InsuranceType_")
        _view.MedicalConditionList = SortedList(Of MedicalConditions)(_lookupsUOW, "MedicalConditionDescription")
        _view.MedicationsList = SortedList(Of Medications)(_lookupsUOW, "Medication")
        _view.SupplementList = SortedList(Of Supplements)(_lookupsUOW, "SupplementDescription")
        _view.ReferralReasonList = SortedList(Of ReferralReason)(_lookupsUOW, "ReferralReason_")
        _view.ThirdPartyList = ThirdParties(_lookupsUOW)
        _view.ContactTypesList = SortedList(Of ContactTypes)(_lookupsUOW, "ContactType")
        _view.SegmentList = SortedList(Of Segment)(_lookupsUOW, "SegmentName")
        _view.OccupationsList = SortedList(Of Occupations)(_lookupsUOW, "Occupation")
        _view.AddressTypeList = SortedList(Of AddressType)(_lookupsUOW, "AddressType_")
        _view.HealthFundList = SortedList(Of HealthFund)(_lookupsUOW, "HealthFund_")
        _view.MaritalStatusList = SortedList(Of MaritalStatus)(_lookupsUOW, "MaritalStatus_")
        _view.EthnicityList = SortedList(Of Ethnicity)(_lookupsUOW, "Ethnicity_")
        _view.PaymentTypeList = SortedList(Of PaymentTypes)(_lookupsUOW, "PaymentType", New BinaryOperator("Enabled", True))
        _view.PhoneTypeList = SortedList(Of PhoneType)(_lookupsUOW, "PhoneType_")
        _view.PostcodeList = SortedList(Of Postcode)(_lookupsUOW, "Suburb")
        _view.TaskTemplateLookUpList = New XPCollection(Of TaskTemplate)(_lookupsUOW)
        UpdateReferrers()
    End Sub

    ''' <summary>
    ''' Saves the values added to the lookup lists inline.
    ''' </summary>
    Public Sub UpdateLookups()
        _lookupsUOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Reads the active referrers again (after one was added elsewhere) for the referral lookup.
    ''' </summary>
    Public Sub UpdateReferrers()
        _view.ReferrerList = New XPCollection(Of Referrers)(_lookupsUOW, New BinaryOperator("ReferrerInactive", False))
    End Sub

#End Region

#Region "Referrals"

    ''' <summary>
    ''' The Medicare claims made for appointments that were billed under the referral.
    ''' </summary>
    Public Function MedicareRecordCount(ByVal referralGUID As Guid) As Integer
        Using s As New Session(XpoDefault.DataLayer)
            Return New XPCollection(Of MedicareClaimHistory)(s, CriteriaOperator.Parse("[InvoiceItem.Appointment.AppointmentReferralGUID.ReferralGUID] = ?", referralGUID)).Count
        End Using
    End Function

    ''' <summary>
    ''' Clears the referral from every appointment that points at it (the appointments stay).
    ''' </summary>
    Public Sub RemoveAppointmentReferralLinks(ByVal referralGUID As Guid)
        For Each appt As Appointments In New XPCollection(Of Appointments)(_clientDetailsUOW, CriteriaOperator.Parse("[AppointmentReferralGUID.ReferralGUID] = ?", referralGUID)).ToList
            appt.AppointmentReferralGUID = Nothing
        Next
    End Sub

#End Region

#Region "Consultations"

    ''' <summary>
    ''' Loads the consultation of the view's appointment into a new ConsultationsUOW, making it
    ''' when the appointment has none. False when the appointment is unknown.
    ''' </summary>
    Public Function LoadAppointment() As Boolean
        _consultationsUOW = New UnitOfWork(XpoDefault.DataLayer)
        Dim appt As Appointments = _consultationsUOW.GetObjectByKey(Of Appointments)(_view.AppointmentGUID)
        If appt Is Nothing Then Return False
        Dim consultations As New XPCollection(Of Consultation)(_consultationsUOW, CriteriaOperator.Parse("[AppointmentGUID] = ?", _view.AppointmentGUID))
        If consultations.Count = 0 Then
            consultations.Add(New Consultation(_consultationsUOW) With {.AppointmentGUID = appt.AppointmentGUID, .ClientGUID = _view.ClientGUID,
                                                                         .ConsultationDate = appt.AppointmentDate})
        End If
        _view.Consultation = consultations
        Return True
    End Function

    Public Function SaveConsultation() As Integer
        If _consultationsUOW Is Nothing Then Return -2
        _consultationsUOW.CommitChanges()
        Return 0
    End Function

    ''' <summary>
    ''' The items an appointment's consultation type can be chosen from.
    ''' </summary>
    Public Function GetConsultationItems() As XPDataView
        Return New XPDataView(_clientDetailsUOW.Dictionary, _clientDetailsUOW.GetClassInfo(GetType(vwConsultationItems)), vwConsultationItems.GetSelectedData())
    End Function

#End Region

#Region "Contacts and documents"

    ''' <summary>
    ''' Loads the client's contacts into a new ContactsUOW: those with a file are the documents,
    ''' the rest the other contacts. With restricted documents only the user's own are listed.
    ''' </summary>
    Public Sub LoadContacts()
        _contactsUOW = New UnitOfWork(XpoDefault.DataLayer)
        Dim byClient = CriteriaOperator.Parse("[Client.ClientGUID] = ?", _view.ClientGUID)
        Dim docs = CriteriaOperator.And(byClient, CriteriaOperator.Parse("[DocumentLocation] Is Not Null And [DocumentLocation] <> ''"))
        If _clientPermissions.Documents = ClientDocumentVisibility.Restricted Then
            docs = CriteriaOperator.And(docs, New BinaryOperator("UserID", CurrentUserID))
        End If
        Dim newestFirst As New SortProperty("ContactDate", DevExpress.Xpo.DB.SortingDirection.Descending)
        _view.Contacts_Docs = New XPCollection(Of Contacts)(_contactsUOW, docs, newestFirst)
        _view.Contacts_Other = New XPCollection(Of Contacts)(_contactsUOW, CriteriaOperator.And(byClient, CriteriaOperator.Parse("[DocumentLocation] Is Null Or [DocumentLocation] = ''")), newestFirst)
    End Sub

    Public Function SaveContacts() As Integer
        If _contactsUOW Is Nothing Then Return -2
        _contactsUOW.CommitChanges()
        Return 0
    End Function

#End Region

#Region "Client photo"

    Private Function ClientImageFile() As String
        If Not Directory.Exists(LocalSaveLocation) Then Return Nothing
        Return Directory.GetFiles(LocalSaveLocation, ClientImageName & ".*").FirstOrDefault
    End Function

    ''' <summary>
    ''' The client's photo, read into memory so the file stays free; Nothing when there is none.
    ''' </summary>
    Public Function LoadClientImage() As Image
        Dim file As String = ClientImageFile()
        If file Is Nothing Then Return Nothing
        Using ms As New MemoryStream(IO.File.ReadAllBytes(file))
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

    ''' <summary>
    ''' Copies the picture in as the client's photo (replacing the old one) and returns it. Online,
    ''' the photo is also copied to the client's folder on the network document path.
    ''' </summary>
    Public Function SaveClientImage(ByVal fileName As String, ByVal online As Boolean) As Image
        DeleteClientImage(online)
        Directory.CreateDirectory(LocalSaveLocation)
        Dim target As String = Path.Combine(LocalSaveLocation, ClientImageName & Path.GetExtension(fileName))
        File.Copy(fileName, target, True)
        Dim remote As String = RemoteSaveLocation(online)
        If remote IsNot Nothing Then
            Directory.CreateDirectory(remote)
            File.Copy(fileName, Path.Combine(remote, Path.GetFileName(target)), True)
        End If
        Return LoadClientImage()
    End Function

    Public Sub DeleteClientImage(ByVal online As Boolean)
        Dim file As String = ClientImageFile()
        If file IsNot Nothing Then IO.File.Delete(file)
        Dim remote As String = RemoteSaveLocation(online)
        If remote IsNot Nothing AndAlso Directory.Exists(remote) Then
            For Each f In Directory.GetFiles(remote, ClientImageName & ".*")
                IO.File.Delete(f)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The client's folder on the network document path; Nothing offline or without a path.
    ''' </summary>
    Private Function RemoteSaveLocation(ByVal online As Boolean) As String
        Dim remotePath As String = CalteBex.Config.RemoteDocumentPath
        If Not online OrElse String.IsNullOrEmpty(remotePath) Then Return Nothing
        If Not remotePath.TrimEnd("\"c, "/"c).ToLower.EndsWith("documents") Then remotePath = Path.Combine(remotePath, "Documents")
        Return Path.Combine(remotePath, _view.ClientGUID.ToString)
    End Function

#End Region

End Class
