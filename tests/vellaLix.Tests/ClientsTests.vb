' Calls the client presenters directly, using small hand-written view classes in place of forms,
' against a fresh database for each test. UseNewDatabase creates the database and first user,
' grants that user's role the see-all-clients permission, then sets
' PermissionsManager.CurrentUser. AddClient commits a current client and returns its GUID. The
' tests cover handing back a generated client ID when a new client is cancelled, saving a change
' and refusing one while another user holds the lock, and birthday lists, including a range across
' the year end.
Imports CalteBex
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter

' Part 2 of the presenters: clients, run as the views call them against the SQL Server stand-in.
Public Class ClientsTests

    ' The first user, with a role that may see all clients.
    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        TestDatabase.CreateFirstUser()
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim user = uow.GetObjectByKey(Of Users)(1)
            ' Reuses the permission row when the database already has that key, and creates it
            ' only when GetObjectByKey returns Nothing, so the key is not inserted twice.
            Dim seeAll = If(uow.GetObjectByKey(Of Permissions)(CInt(PermissionsManager.Permissions.CanSeeAllClients)),
                            New Permissions(uow) With {.ID = PermissionsManager.Permissions.CanSeeAllClients, .PermissionName = "CanSeeAllClients"})
            ' The grant is tied to the first user's role, so it applies to every user of that
            ' role.
            Dim granted As New RolePermissions(uow) With {.Role = uow.GetObjectByKey(Of Role)(user.RoleID), .Permissions = seeAll, .Permitted = True}
            uow.CommitChanges()
        End Using
        ' CurrentUser is loaded in its own Session after the commit, so it is read with the role
        ' grant already stored.
        PermissionsManager.CurrentUser = New Session(XpoDefault.DataLayer).GetObjectByKey(Of Users)(1)
    End Sub

    Private Shared Function AddClient(first As String, last As String, born As Date) As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' Every client added here is a current client; the birthday test varies only names and
            ' birth dates.
            Dim c As New Client(uow) With {.FirstName = first, .LastName = last, .DateOfBirth = born, .ClientEntryTypeID = CEntryType.CurrentClient}
            uow.CommitChanges()
            Return c.ClientGUID
        End Using
    End Function

    <Fact>
    Public Sub CancelledNewClientIsDeletedAndItsIDGivenBack()
        UseNewDatabase("vellaLixTestClientsCancel")
        Config.setDBOptionValue("AutoGenerateClientID", "True")
        Config.setDBOptionValue("ClientIDFormat", "MP-{0}")
        Config.setDBOptionValue("ClientIDNumberLength", "4")
        ' The last ID is 6, so the next number is 7, padded to 0007, which gives MP-0007.
        Config.setDBOptionValue("LastGeneratedClientID", "6")
        Dim form As New ClientNewDouble
        Dim presenter As New ClientNewPresenter(form)
        Assert.Equal("MP-0007", presenter.GetNewClientID())
        ' The client is created and committed in the presenter's own unit of work, as a new-client
        ' form would do before the user cancels.
        Dim c As New Client(presenter.Uow) With {.FirstName = "DeleteMe", .LastName = "DeleteMe"}
        presenter.Uow.CommitChanges()
        form.ClientGUID = c.ClientGUID

        ' The ID is handed back before the record is deleted; afterwards the stored last ID must
        ' read 6 again, so the next client can take 0007.
        presenter.ResetNextClientID()
        presenter.DeleteNewClientRecord()
        Assert.Equal("6", Config.getDBOptionValue("LastGeneratedClientID"))
        ' A new Session confirms the row is gone from the database, not just from the presenter's
        ' unit of work.
        Assert.Null(New Session(XpoDefault.DataLayer).GetObjectByKey(Of Client)(c.ClientGUID))
    End Sub

    <Fact>
    Public Sub ClientPresenterSavesAChangedFieldButNotAClientLockedByAnotherUser()
        UseNewDatabase("vellaLixTestClientsSave")
        Dim id = AddClient("Ann", "Lee", New Date(1980, 1, 2))
        Dim view As New ClientDouble With {.ClientGUID = id}
        Dim presenter As New ClientPresenter(view)
        ' LoadClient is expected to put the loaded client on view.Client, which the test edits
        ' next.
        presenter.LoadClient(id)
        view.Client.FirstName = "Anne"
        ' SaveClient returns 0 for a client that nobody else has locked.
        Assert.Equal(0, presenter.SaveClient())
        Assert.Equal("Anne", New Session(XpoDefault.DataLayer).GetObjectByKey(Of Client)(id).FirstName)

        ' Another user opens the client, which locks it, as ClientView does.
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' A second enabled user, whose full name must appear in the refusal message.
            Dim other As New Users(uow) With {.UserFirstName = "Bea", .UserLastName = "Other", .UserEnabled = True}
            uow.CommitChanges()
            ' The lock is committed from a separate unit of work, so the presenter can learn of it
            ' only through the database.
            Dim locked = uow.GetObjectByKey(Of Client)(id)
            locked.Locked = True
            locked.LockedByUserID = other.UserID
            uow.CommitChanges()
        End Using
        view.Client.FirstName = "Annie"
        ' SaveClient throws InvalidOperationException, and the stored first name keeps the value
        ' saved before the lock.
        Dim refused = Assert.Throws(Of InvalidOperationException)(Function() presenter.SaveClient())
        Assert.Contains("Bea Other", refused.Message)
        Assert.Equal("Anne", New Session(XpoDefault.DataLayer).GetObjectByKey(Of Client)(id).FirstName)
    End Sub

    <Fact>
    Public Sub BirthdaysListsExactlyTheClientsBornInTheRange()
        UseNewDatabase("vellaLixTestClientsBirthdays")
        Dim inRange1 = AddClient("Ava", "Ng", New Date(1990, 3, 4))
        ' A birthday on the range's last day is included.
        Dim inRange2 = AddClient("Ben", "Ho", New Date(1985, 3, 15))
        ' The day before the start and the day after the end are both excluded, which pins each
        ' edge of the range.
        AddClient("Cai", "Wu", New Date(1990, 3, 3))
        AddClient("Dan", "Li", New Date(2000, 3, 16))
        Dim newYear = AddClient("Eve", "Ko", New Date(1970, 12, 31))

        Dim view As New BirthdaysDouble With {.StartDate = New Date(2026, 3, 4), .EndDate = New Date(2026, 3, 15)}
        Dim presenter As New ClientBirthdaysPresenter(view)
        presenter.GetClientBirthdays()
        ' Rows are keyed by ClientGUID; ToDictionary throws if any client is listed twice.
        Dim found = view.List.Rows.Cast(Of DataRow).ToDictionary(Function(r) CType(r("ClientGUID"), Guid), Function(r) CInt(r("ClientAge")))
        Assert.Equal(2, found.Count)
        ' ClientAge is counted in the range's year: born in 1990 gives 36, and born in 1985 gives
        ' 41.
        Assert.Equal(36, found(inRange1))
        Assert.Equal(41, found(inRange2))

        ' A range across the new year.
        view.StartDate = New Date(2026, 12, 28)
        ' The range runs from late December into January, and the client born on the last day of
        ' December is the one expected to match.
        view.EndDate = New Date(2027, 1, 3)
        presenter.GetClientBirthdays()
        ' Single also shows that none of the March birthdays appears in this range.
        Assert.Equal(newYear, Assert.Single(view.List.Rows.Cast(Of DataRow)).Item("ClientGUID"))
    End Sub

    ''' <summary>
    ''' Serves both the new-client and access interfaces. It discards every list the presenter
    ''' writes and keeps only ClientGUID and the plain properties.
    ''' </summary>
    Private Class ClientNewDouble
        Implements IClientNew, IClientAccess
        Public Property ClientGUID As Guid Implements IClientNew.ClientGUID, IClientAccess.ClientGUID
        Public WriteOnly Property ClientTitleList As XPCollection(Of Titles) Implements IClientNew.ClientTitleList
            Set(value As XPCollection(Of Titles))
            End Set
        End Property
        Public WriteOnly Property EthnicityList As XPCollection(Of Ethnicity) Implements IClientNew.EthnicityList
            Set(value As XPCollection(Of Ethnicity))
            End Set
        End Property
        Public WriteOnly Property HealthFundList As XPCollection(Of HealthFund) Implements IClientNew.HealthFundList
            Set(value As XPCollection(Of HealthFund))
            End Set
        End Property
        Public WriteOnly Property MaritalStatusList As XPCollection(Of MaritalStatus) Implements IClientNew.MaritalStatusList
            Set(value As XPCollection(Of MaritalStatus))
            End Set
        End Property
        Public WriteOnly Property OccupationList As XPCollection(Of Occupations) Implements IClientNew.OccupationList
            Set(value As XPCollection(Of Occupations))
            End Set
        End Property
        Public WriteOnly Property PostalCodeList As XPCollection(Of Postcode) Implements IClientNew.PostalCodeList
            Set(value As XPCollection(Of Postcode))
            End Set
        End Property
        Public WriteOnly Property PreferredPaymentTypeList As XPCollection(Of PaymentTypes) Implements IClientNew.PreferredPaymentTypeList
            Set(value As XPCollection(Of PaymentTypes))
            End Set
        End Property
        Public WriteOnly Property ThirdPartyList As XPCollection(Of Client) Implements IClientNew.ThirdPartyList
            Set(value As XPCollection(Of Client))
            End Set
        End Property
        Public WriteOnly Property PossibleMatchesList As DataTable Implements IClientNew.PossibleMatchesList
            Set(value As DataTable)
            End Set
        End Property
        Public Property PhoneTypes As XPCollection(Of PhoneType) Implements IClientNew.PhoneTypes
        Public Property PractitionerList As XPCollection(Of Users) Implements IClientNew.PractitionerList, IClientAccess.PractitionerList
        Public ReadOnly Property ActiveUserList As XPCollection(Of Users) Implements IClientNew.ActiveUserList, IClientAccess.ActiveUserList
            Get
                ' Each read builds a new collection of enabled users in its own Session.
                Return New XPCollection(Of Users)(New Session(XpoDefault.DataLayer), CriteriaOperator.Parse("UserEnabled = True"))
            End Get
        End Property
        ''' <summary>
        ''' Has no setter, so it stays Nothing.
        ''' </summary>
        Public ReadOnly Property DisabledUserList As XPCollection(Of Users) Implements IClientNew.DisabledUserList, IClientAccess.DisabledUserList
        Public Property PermittedUsers As XPCollection(Of ClientAccess) Implements IClientNew.PermittedUsers, IClientAccess.PermittedUsers
        Public Property NotPermittedUsers As XPCollection(Of ClientAccess) Implements IClientNew.NotPermittedUsers, IClientAccess.NotPermittedUsers
        Public Sub ProcessNotPermitted() Implements IClientAccess.ProcessNotPermitted
        End Sub
    End Class

    ''' <summary>
    ''' Holds the loaded Client for the test to edit. LoadClient here returns False and
    ''' ValidateClient returns True, whatever their arguments.
    ''' </summary>
    Private Class ClientDouble
        Implements IClient
        Public Property ClientGUID As Guid Implements IClient.ClientGUID
        Public Property Client As Client Implements IClient.Client
        Public Property AppointmentGUID As Guid Implements IClient.AppointmentGUID
        Public Property TitleList As XPCollection(Of Titles) Implements IClient.TitleList
        Public Property BenefitTypeList As XPCollection(Of BenefitType) Implements IClient.BenefitTypeList
        Public Property InsuranceTypeList As XPCollection(Of InsuranceType) Implements IClient.InsuranceTypeList
        Public Property MedicalConditionList As XPCollection(Of MedicalConditions) Implements IClient.MedicalConditionList
        Public Property MedicationsList As XPCollection(Of Medications) Implements IClient.MedicationsList
        Public Property SupplementList As XPCollection(Of Supplements) Implements IClient.SupplementList
        Public Property ReferralReasonList As XPCollection(Of ReferralReason) Implements IClient.ReferralReasonList
        Public WriteOnly Property ThirdPartyList As XPCollection(Of Client) Implements IClient.ThirdPartyList
            Set(value As XPCollection(Of Client))
            End Set
        End Property
        Public WriteOnly Property ContactTypesList As XPCollection(Of ContactTypes) Implements IClient.ContactTypesList
            Set(value As XPCollection(Of ContactTypes))
            End Set
        End Property
        Public WriteOnly Property SegmentList As XPCollection(Of Segment) Implements IClient.SegmentList
            Set(value As XPCollection(Of Segment))
            End Set
        End Property
        Public WriteOnly Property OccupationsList As XPCollection(Of Occupations) Implements IClient.OccupationsList
            Set(value As XPCollection(Of Occupations))
            End Set
        End Property
        Public WriteOnly Property AddressTypeList As XPCollection(Of AddressType) Implements IClient.AddressTypeList
            Set(value As XPCollection(Of AddressType))
            End Set
        End Property
        Public WriteOnly Property HealthFundList As XPCollection(Of HealthFund) Implements IClient.HealthFundList
            Set(value As XPCollection(Of HealthFund))
            End Set
        End Property
        Public WriteOnly Property MaritalStatusList As XPCollection(Of MaritalStatus) Implements IClient.MaritalStatusList
            Set(value As XPCollection(Of MaritalStatus))
            End Set
        End Property
        Public WriteOnly Property EthnicityList As XPCollection(Of Ethnicity) Implements IClient.EthnicityList
            Set(value As XPCollection(Of Ethnicity))
            End Set
        End Property
        Public WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes) Implements IClient.PaymentTypeList
            Set(value As XPCollection(Of PaymentTypes))
            End Set
        End Property
        Public WriteOnly Property PhoneTypeList As XPCollection(Of PhoneType) Implements IClient.PhoneTypeList
            Set(value As XPCollection(Of PhoneType))
            End Set
        End Property
        Public WriteOnly Property PostcodeList As XPCollection(Of Postcode) Implements IClient.PostcodeList
            Set(value As XPCollection(Of Postcode))
            End Set
        End Property
        Public WriteOnly Property ReferrerList As XPCollection(Of Referrers) Implements IClient.ReferrerList
            Set(value As XPCollection(Of Referrers))
            End Set
        End Property
        Public WriteOnly Property TaskTemplateLookUpList As XPCollection(Of TaskTemplate) Implements IClient.TaskTemplateLookUpList
            Set(value As XPCollection(Of TaskTemplate))
            End Set
        End Property
        Public Property ClientHistory As XPCollection(Of ClientHistory) Implements IClient.ClientHistory
        Public Property Consultation As XPCollection(Of Consultation) Implements IClient.Consultation
        Public Property Contacts_Docs As XPCollection(Of Contacts) Implements IClient.Contacts_Docs
        Public Property Contacts_Other As XPCollection(Of Contacts) Implements IClient.Contacts_Other
        Public Function LoadClient(MyClientID As Guid) As Boolean Implements IClient.LoadClient
            Return False
        End Function
        Public Function ValidateClient(Optional isSilent As Boolean = True) As Boolean Implements IClient.ValidateClient
            Return True
        End Function
        Public Sub GetConsultationItems() Implements IClient.GetConsultationItems
        End Sub
    End Class

    ''' <summary>
    ''' Keeps the table the presenter writes so the test can read it back through List.
    ''' </summary>
    Private Class BirthdaysDouble
        Implements IClientBirthdays
        Public List As DataTable
        Public Property StartDate As Date Implements IClientBirthdays.StartDate
        Public Property EndDate As Date Implements IClientBirthdays.EndDate
        ''' <summary>
        ''' Fixed at 1, the first user that UseNewDatabase creates.
        ''' </summary>
        Public ReadOnly Property UserID As Integer = 1 Implements IClientBirthdays.UserID
        Public WriteOnly Property CLientBirthdaysList As DataTable Implements IClientBirthdays.CLientBirthdaysList
            Set(value As DataTable)
                List = value
            End Set
        End Property
        Public Sub ShowFlyout() Implements IClientBirthdays.ShowFlyout
        End Sub
        Public Sub InitialiseFlyout() Implements IClientBirthdays.InitialiseFlyout
        End Sub
    End Class

End Class
