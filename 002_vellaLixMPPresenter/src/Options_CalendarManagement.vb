Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.Data.Filtering
Imports System.Text

Public Class Options_CalendarManagementPresenter

#Region " Vars "
    Dim _uow As UnitOfWork
    Dim _view As IOptions_CalendarManagement
    Private _calList As XPCollection(Of CalendarVisibility)

#End Region

#Region " New and Init "

    Public Sub New(ByVal view As IOptions_CalendarManagement)
        _view = view
        Init()
    End Sub


    Private Sub Init()
        Uow = New UnitOfWork
        ' Only enabled users are listed, sorted by name, and they are loaded in the same unit of
        ' work that SaveChanges commits.
        _view.UserList = New XPCollection(Of Users)(uow, CriteriaOperator.Parse("UserEnabled = 1"), New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))

    End Sub

#End Region

#Region " Public Methods "
    Public Sub GetCalendars(ByVal UserID1 As Integer)

        ' Rows whose practitioner is disabled are excluded. These rows belong to Uow, so edits to
        ' them are saved by SaveChanges.
        _calList = New XPCollection(Of CalendarVisibility)(Uow, CriteriaOperator.Parse("User.UserID = " & UserID1 & " AND Practitioner.UserEnabled = 1"))
        _view.CalendarList = _calList

    End Sub

    Public Sub SaveChanges()
        Uow.CommitChanges()
    End Sub


    Public Sub AddCV(ByVal Userid1 As Integer, ByVal PractitionerId As Integer)
        ' This uses its own unit of work and commits at once. SaveChanges on Uow neither includes
        ' nor undoes it, and _calList is not reloaded here.
        Dim oUow As New UnitOfWork

        Dim o1 = New CalendarVisibility(oUow)
        ' If no user has the given ID, FindObject returns Nothing and the reference is saved
        ' empty.
        o1.Practitioner = oUow.FindObject(Of Users)(CriteriaOperator.Parse("UserID = " & PractitionerId))
        o1.User = oUow.FindObject(Of Users)(CriteriaOperator.Parse("UserID = " & Userid1))

        oUow.CommitChanges()
    End Sub

    Public Sub DeleteRecord(ByVal RecordID As Guid)

    End Sub

#End Region

#Region " Properties "
    Public Property Uow As UnitOfWork
        Get
            Return _uow
        End Get
        Set(ByVal value As UnitOfWork)
            _uow = value
        End Set
    End Property
#End Region

    Function GetUser(userID As Integer) As Users
        Return Uow.GetObjectByKey(Of Users)(userID)
    End Function
End Class

Public Class Options_MailChimpPresenter


#Region " Vars "

    Private _apiKey As String
    Private _listID As String

    Private _mcSubscribedCount As Integer = 0
    Private _mcUnsubscribedCount As Integer = 0
    Private _mcUpdatedCount As Integer = 0
    Private _mpUnsubscribedCount As Integer = 0

    ' Keep the lists accessible for the duration of the class so we only have to do 2 mailchimp api calls...one to get all emails and one to get all the unsubs in mailchimp
    Private _mpUnsubscribedList As DevExpress.Xpo.XPView
    Private _mcSubscribedList As Dictionary(Of String, String) = Nothing

    Private _view As IOptions_MailChimp

#End Region

#Region " New and Init "

    Public Sub New(ByVal view As IOptions_MailChimp)
        _view = view
    End Sub


#End Region

#Region " Public Methods "

    Private Class Subscriber
        Public Property ID As Guid
        Public Property Email As String
        Public Property FirstName As String
        Public Property LastName As String
        Public Property MailingList As Boolean
        Public Property ClientID As String

    End Class

#End Region

#Region " Test Credentials "

    Public Async Function TestCredentials() As Task(Of String)

        ' The key and list ID are kept in fields, so a later SyncClients call reads them from the
        ' view again anyway.
        _apiKey = _view.APIKey
        _listID = _view.ListID

        Return GetListMemberCount()

    End Function

    Private Function GetListMemberCount() As String
        Dim objInput = New PerceptiveMCAPI.Types.listMembersInput
        With objInput
            .api_Validate = True
            .api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            .api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            .parms.apikey = _apiKey
            .parms.id = _listID
            .parms.status = PerceptiveMCAPI.EnumValues.listMembers_status.subscribed
        End With

        Dim objOutput = New PerceptiveMCAPI.Methods.listMembers(objInput).Execute
        ' The return value is either the subscriber total or the first error text. Callers can
        ' only tell them apart by content.
        If objOutput.api_ErrorMessages.Count = 0 Then
            Return objOutput.result.total.ToString

        Else
            Return objOutput.api_ErrorMessages(0).error
        End If

    End Function

#End Region

#Region " Sync Clients "

    Public Async Function SyncClients() As Task(Of String)

        ' MailChimp only keeps a list of the current subs and unsubs, it does not keep a list of everyone ever added to the list, and when subs unsub they are taken off the active list
        ' For this reason we need to get a list of everyone from MP and loop through trying to subscribe them.
        ' If they already exist they just get updated.
        ' If they are new then they are added to the subs list


        ' ### before we start we need to make sure every client has a client ID assigned (There will be no records in the view with missing client ID)
        '  Get all Clients from the required view
        _view.LogMC("Start Sync Clients")
        Dim ClientView As DevExpress.Xpo.XPView = vellaLix.Data.vwClientEmails.GetClientEmails
        _view.LogMC("Start Sync Clients: Client EMail count = " & ClientView.Count)

        ' Loop through and find all with missing ClientID
        '   If records with missing ClientID the Return and advise user to do so now
        Dim MissingClientID As Integer

        For i = 0 To ClientView.Count - 1
            ' Only a null ClientID is counted. An empty string passes this check.
            If IsNothing(ClientView(i)("ClientID")) Then
                MissingClientID += 1
            End If
        Next
        _view.LogMC("Missing Client ID's: " & MissingClientID)

        ' The sync stops here before any MailChimp call, so nothing is changed on either side
        ' while any client lacks a ClientID.
        If MissingClientID > 0 Then
            Return String.Format("{0} Clients have no Client ID assigned.  To assign a Client ID to all your Clients please go to Options > Client Details and Click 'Assign Client ID's'", MissingClientID)
        End If


        ' ########## Now all the clients have Client ID

        ' #####  Client Unsubsribes ######
        ' Get these first and set flags if Unsubscribed by Client.
        ' we need to do this first as if they unsub then get deleted we want to flag as unsubed so that if they get added again stay as Unsub and flag as Active in MP

        ' ##### Done via Web site

        ' #### Get MC unsubscribe List, Unsubscribe vellaLix List
        ' Get deleted via MP.Add those deleted via MP to MC unsubscribe list
        ' Get those on MC unsubscribe list. For those in MC unsub list that are not in MP unsub list, add to MP UNsub list.
        '    This is so that when a unsubed client with no Client ID get the ID, and subsequently gets readded do not appear in sub list for MC

        ' populate / retrieve the api key and list ID from the view
        _apiKey = _view.APIKey
        _listID = _view.ListID

        ' ###############  Process MC Unsubscribes ##################

        _view.LogMC("Start Process MC Unsubscribes")
        _mcUnsubscribedCount = ProcessMailChimpUnsubscribes()
        _view.LogMC("End Process MC Unsubscribes")

        ' ################# Process vellaLix Unsubscribes (Deleted clients) ################

        '    ' Get those deleted (UnSubscribed) in MP and unsubscribe them in MC 
        _view.LogMC("Start Process vellaLix Unsubscribes")
        ' This must run after ProcessMailChimpUnsubscribes, which loads _mpUnsubscribedList.
        ' Called first, the loop over that list would hit a null reference.
        _mpUnsubscribedCount = ProcessvellaLixUnsubscribes()
        _view.LogMC("End Process vellaLix Unsubscribes")


        ' ###########################Get MP Subscribers List, Subscribe MC Subscribe  ################
        ' Create the Array With Keys To Send To API Method 

        ' Add / Update Contacts in MailChimp List. Add or Update each record in definitive list...we only subscribe those that have MailingList = True

        ' Get an updated list of subscribers
        _view.LogMC("Get vellaLix subscriber list...")
        ' ClientView was read before the unsubscribe steps and is not reloaded.
        Dim SubscriberList = GetSubscriberList(ClientView)

        ' Do the Batch Subscribe
        _view.LogMC("Start list batch Subscribe call to Mailchimp")
        listBatchSubscribe_method(SubscriberList)
        _view.LogMC("End list batch Subscribe call to Mailchimp")
        ' Report the results

        Dim sb As New StringBuilder
        sb.Append("Clients that Unsubscribed via MailChimp and are now flagged the same in vellaLix : " & _mcUnsubscribedCount)
        sb.AppendLine()
        sb.Append("Clients that were Unsubscribed via vellaLix and are now flagged the same in MailChimp : " & _mpUnsubscribedCount)
        sb.AppendLine()
        sb.Append("Clients that were Subscribed via vellaLix and are now flagged the same in MailChimp : " & _mcSubscribedCount)
        sb.AppendLine()
        sb.Append("Clients that were Updated via vellaLix (Name, Email Address, ClientID) and are now updated the same in MailChimp : " & _mcUpdatedCount)

        Return sb.ToString

    End Function

    Private Function ProcessMailChimpUnsubscribes() As Integer

        ' Get a list of all the unsubscribes in Mailchimp
        Dim ClientListUnSub As List(Of PerceptiveMCAPI.Types.listMemberInfoOutput) = New List(Of PerceptiveMCAPI.Types.listMemberInfoOutput)


        '  Get a list of MC Unsubscribes
        Dim objInput = New PerceptiveMCAPI.Types.listMembersInput
        With objInput
            .api_Validate = True
            .api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            .api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            .parms.apikey = _apiKey
            .parms.id = _listID
            .api_SecureAccess = True
            .parms.status = PerceptiveMCAPI.EnumValues.listMembers_status.unsubscribed
        End With

        Dim ListMembers As New PerceptiveMCAPI.Methods.listMembers(objInput)   ' Input not validated or queued. 
        _view.LogMC("Get MC Unsubscribes")
        Dim objOutputUnSub = ListMembers.Execute

        _view.LogMC("MC Unsubscribes Count: " & objOutputUnSub.result.data.Count)
        ' Each unsubscribed member costs one extra listMemberInfo call to read its merge fields,
        ' so the number of API calls grows with the list.
        For Each itm In objOutputUnSub.result.data
            Dim miinp As New PerceptiveMCAPI.Types.listMemberInfoInput
            miinp.api_Validate = True
            miinp.api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            miinp.api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            miinp.parms.apikey = _apiKey
            miinp.parms.id = _listID


            Dim dict = New List(Of String)


            _view.LogMC("MC Unsubscribe list - Add: " & itm.email)
            dict.Add(itm.email) 'The target list member
            miinp.parms.email_address = dict

            Dim LMIO As PerceptiveMCAPI.Types.listMemberInfoOutput = New PerceptiveMCAPI.Methods.listMemberInfo(miinp).Execute

            ClientListUnSub.Add(LMIO)
        Next


        ' First get a list from MP of all the UnSubscribed Clients (in deleted table this will include records without ClientID)
        _view.LogMC("Get vellaLix Unsubscribes")
        _mpUnsubscribedList = vellaLix.Data.vwClientEmails.GetClientUnSubscribed
        _view.LogMC("vellaLix Unsubscribes Count: " & _mpUnsubscribedList.Count)


        ' If any exist in MailChimp unsubscribe then make sure they are unsubscribed in MP
        Dim UnSubMP As New List(Of Guid)
        For i = 0 To _mpUnsubscribedList.Count - 1
            ' Rows whose ID cannot be added as a Guid are skipped without logging.
            Try
                UnSubMP.Add(_mpUnsubscribedList(i)("ID"))
            Catch ex As Exception

            End Try
        Next
        _view.LogMC($"Comparing vellaLix Unsubscribe list against MC Unsubscribes to make sure they are removed{vbCrLf}Mailchimp Unsubscribe count = {ClientListUnSub.Count}{vbCrLf}vellaLix Unsubscribe count = {UnSubMP.Count}")
        Dim strMailchimpID As String
        For Each client In ClientListUnSub
            Try
                '#### MC Unsub id
                ' Get the Mailchimp client GUID
                strMailchimpID = client.result.data(0).merges("ID").ToString

                '#### GUID from unsub list
                ' Create the MC Client GUID
                Dim MailchimpClientGUID As New Guid(strMailchimpID)

                ' If they are not in the MP Unsub then unsub them
                If Not UnSubMP.Contains(MailchimpClientGUID) Then

                    _view.LogMC($"Did not find this Client in the vellaLix Unsubscribe list {client.result.data(0).merges("ID").ToString}")

                    ' Unsubscribe in MP
                    ' Lookup the client in MP using the GUID and flag UN-sub
                    SetMailingListFalse(MailchimpClientGUID)
                    _view.LogMC($"Just set this Client as 'unsubscribed' in the vellaLix Unsubscribe list {client.result.data(0).merges("ID").ToString}")

                    ' Assigning to the function name adds to its implicit return value, which
                    ' starts at 0. The count covers only GUIDs that were not already in the
                    ' vellaLix unsubscribe list.
                    ProcessMailChimpUnsubscribes += 1
                End If
            Catch ex As Exception
                _view.LogMC("Error comparing MC and MP Unsubscribes for email: " & client.result.data(0).email)
            End Try
        Next


    End Function

    Private Sub SetMailingListFalse(ClientGUID As Guid)

        ' Create the new UOW
        Using uow = New DevExpress.Xpo.UnitOfWork
            ' Get the client
            Dim ClientToUpdate = uow.GetObjectByKey(Of Client)(ClientGUID)
            ' A GUID with no matching client is ignored.
            If ClientToUpdate IsNot Nothing Then
                ClientToUpdate.MailingList = False
                ' Commit changes
                uow.CommitChanges()
            End If
        End Using

    End Sub

    Private Function ProcessvellaLixUnsubscribes() As Integer

        ' Get a list from MP of all the UnSubscribed Clients (in deleted table this will include records without ClientID)

        Dim iUnsubscribed As Integer = 0

        ' Get the MC subscribed list of people
        If IsNothing(_mcSubscribedList) Then
            _view.LogMC("Get all subscribed people in Mailchimp")
            GetMCSubscribedList()
            _view.LogMC("Number of subscribed people in Mailchimp : " & _mcSubscribedList.Count)
        End If

        For i = 0 To _mpUnsubscribedList.Count - 1


            Dim CientID As String = _mpUnsubscribedList(i)("ID").ToString

            ' Keys are compared as exact strings. The ID merge value stored in MailChimp must
            ' therefore match the text Guid.ToString produces here, or the member is never found
            ' and never unsubscribed.
            If _mcSubscribedList.ContainsKey(CientID) Then
                _view.LogMC("Unsubscribe from Mailchimp : " & CStr(_mpUnsubscribedList(i)("ClientID")))
                Dim mc As String = _mcSubscribedList(CientID)
                _view.LogMC("Unsubscribe from Mailchimp : " & mc)
                UnsubscribeFromMailChimp(_mcSubscribedList(CientID))
                _view.LogMC("Unsubscribed: " & mc)
                iUnsubscribed += 1
            End If


        Next

        Return iUnsubscribed

    End Function

    Private Sub UnsubscribeFromMailChimp(email As String)
        Dim livinfo = New PerceptiveMCAPI.Types.listUnsubscribeInput
        With livinfo
            .api_Validate = True
            .api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            .api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            .parms.apikey = _apiKey
            .parms.id = _listID

            ' These used to identify the subscriber to be delete.
            .parms.email_address = email
            ' Keeping the member means it appears in the unsubscribed list on later syncs, which
            ' ProcessMailChimpUnsubscribes relies on to flag clients in vellaLix.
            .parms.delete_member = False

            ' Optional Parameters.
            .parms.send_goodbye = False 'Default True. Send the goodbye email to subscriber?
            .parms.send_notify = False 'Default False. Send the unsubscription notification email to the address defined in list email notification settings
        End With

        Dim objOutput = New PerceptiveMCAPI.Methods.listUnsubscribe(livinfo).Execute
    End Sub

    Private Function GetSubscriberList(list As DevExpress.Xpo.XPView) As List(Of Subscriber)
        Dim SubscriberList As List(Of Subscriber)
        SubscriberList = New List(Of Subscriber)

        For i = 0 To list.Count - 1
            Dim [sub] As New Subscriber

            With [sub]
                ' CType throws if the row's ID is null or not a Guid, which aborts the whole sync.
                .ID = CType(list(i)("ID"), Guid)  ' This will be the UserCLientID for the record being processed
                .Email = CStr(list(i)("Email"))
                .FirstName = CStr(list(i)("FirstName"))
                .LastName = CStr(list(i)("LastName"))
                .ClientID = CStr(list(i)("ClientID"))
            End With

            SubscriberList.Add([sub])

        Next
        _view.LogMC("vellaLix Subscriber count: " & SubscriberList.Count)

        Return SubscriberList

    End Function

    Private Sub listBatchSubscribe_method(SubscriberList As List(Of Subscriber))
        ' IMPORTANT :  in order to prevent 2 UserClients with the same email being sent twice they need to be filtered out so that only 1 goes to the batch!
        ' Run through list and remove duplicate users.
        '  Get filter out duplicate and multiple emails for batchlinking
        ' If we set duplicate emails to subscribe then we get a "Email address already Subscribed" error
        ' We also need to compare it to the existing subscribers in MC and if it exists under another client GUID we need to delete that and allow the new one???  Need to watch for errors in signup

        ' Refresh each email of people we are processing....NOTE: If we want only to process those who already had subbed or are new then another list of people already able to receive emails will need to be run first (like was the original method.....??)
        GetMCSubscribedList()

        Dim objInput = New PerceptiveMCAPI.Types.listBatchSubscribeInput ' optional: options.
        With objInput
            .api_Validate = True
            .api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            .api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            .parms.apikey = _apiKey
            .parms.id = _listID
            .parms.double_optin = False ' Don't send double optin. 
            .parms.replace_interests = True ' We don't use Interest Groups. 
            ' With this set, members already on the list are updated and counted in update_count,
            ' and only new ones are counted in add_count.
            .parms.update_existing = True ' Allow update of existing list members. 
        End With

        Dim subscribers As List(Of Dictionary(Of String, Object)) = New List(Of Dictionary(Of String, Object))
        For Each [sub] In SubscriberList

            Dim merges = New Dictionary(Of String, Object)
            merges.Add("ID", [sub].ID)

            ' If this user already exists in MC under a different email then use that email for the batch subscribe in order to Modify (rather than add a new record)
            ' so we do not add new subscribers only update subscribers.

            Dim CurrentEmail As String = SubscriberEmail([sub].ID)

            ' The email comparison is case-sensitive. An address that differs only in case takes
            ' the NEW-EMAIL branch. With no MailChimp email for this ID, the vellaLix email is sent
            ' as a plain add or update.
            If IsNothing(CurrentEmail) OrElse Len(CurrentEmail) = 0 OrElse [sub].Email.Equals(CurrentEmail) Then
                ' Use MP email as subscriber email
                merges.Add("EMAIL", [sub].Email)

            Else
                ' Use current MC email as subscriber email and Update with the new email from MP
                merges.Add("EMAIL", CurrentEmail)

                merges.Add("NEW-EMAIL", [sub].Email)

            End If


            merges.Add("FNAME", [sub].FirstName)
            merges.Add("LNAME", [sub].LastName)

            ' Client ID for Bookmarklet (on website)
            merges.Add("CLIENTID", [sub].ClientID)

            'The merge tag format is important! Be sure all of your merge fields are XML compliant:
            '    1. must start with a letter
            '    2. can contain numbers, letters and underscores (_)
            '    3. cannot contain non-latin extended characters.
            'A good regex to verify your merge fields are good is:
            '    ^[a-zA-Z]+[a-zA-Z0-9_]*$ 

            subscribers.Add(merges) 'next person.
        Next

        objInput.parms.batch = subscribers

        ' Execute the function
        Dim objOutput = New PerceptiveMCAPI.Methods.listBatchSubscribe(objInput).Execute


        ' The counts are assigned only on success. After an error they keep their earlier values,
        ' which are 0 for a new presenter.
        If objOutput.api_ErrorMessages.Count <= 0 Then
            _mcSubscribedCount = objOutput.result.add_count
            _mcUpdatedCount = objOutput.result.update_count
        End If

    End Sub

    Private Function SubscriberEmail(ID As Guid) As String
        ' Returns the email for the matching ID from the MC subscribers

        ' Ensure we have a subscriber list
        If IsNothing(_mcSubscribedList) Then
            GetMCSubscribedList()
        End If

        Dim email As String = ""

        ' When the ID is not a key, TryGetValue resets email to Nothing rather than keeping the
        ' empty string, so callers must test for both Nothing and empty.
        _mcSubscribedList.TryGetValue(ID.ToString, email)

        Return email

    End Function

    Private Sub GetMCSubscribedList()

        ' Get a list from MC of all Subscribers  
        Dim objInput = New PerceptiveMCAPI.Types.listMembersInput
        With objInput
            .api_Validate = True
            .api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            .api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            .parms.apikey = _apiKey
            .parms.id = _listID
            .parms.status = PerceptiveMCAPI.EnumValues.listMembers_status.subscribed
        End With

        Dim objOutput = New PerceptiveMCAPI.Methods.listMembers(objInput).Execute

        ' Get the MC Subscribed List
        ' Note as an Input is required it's used to both get a list of current subcriptions and 'delete' them if requested
        Dim ClientList As List(Of PerceptiveMCAPI.Types.listMemberInfoOutput) = New List(Of PerceptiveMCAPI.Types.listMemberInfoOutput)
        ' Method to populate list with RemoteMember output.
        For Each itm In objOutput.result.data

            Dim miinp As New PerceptiveMCAPI.Types.listMemberInfoInput
            miinp.api_Validate = True
            miinp.api_AccessType = PerceptiveMCAPI.EnumValues.AccessType.normal
            miinp.api_OutputType = PerceptiveMCAPI.EnumValues.OutputType.__string
            miinp.parms.apikey = _apiKey
            miinp.parms.id = _listID
            Dim dict = New List(Of String)
            dict.Add(itm.email) ' the target list member
            miinp.parms.email_address = dict

            Dim LMIO As PerceptiveMCAPI.Types.listMemberInfoOutput = New PerceptiveMCAPI.Methods.listMemberInfo(miinp).Execute

            ClientList.Add(LMIO)

        Next

        ' Create a dictionary of the subscriber ID vs the subscriber email
        _mcSubscribedList = New Dictionary(Of String, String)

        For Each client In ClientList
            Try
                ' Dictionary.Add throws on a repeated ID, so the first member seen with a given ID
                ' wins. Members with no ID or EMAIL merge are also dropped by the empty Catch.
                _mcSubscribedList.Add(client.result.data(0).merges("ID"), client.result.data(0).merges("EMAIL"))
            Catch ex As Exception
            End Try
        Next

    End Sub

#End Region


End Class
