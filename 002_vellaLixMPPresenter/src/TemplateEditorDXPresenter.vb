' Builds the data the letter editor merges. The constructor fills one field list per merge source.
' GetLetterData then reads the client and appointment chosen in the view and sends back one row of
' values per source, with columns named as in each list's DBFieldName. Lookups, snippets and
' recorded letters all share the single unit of work made in the constructor, and AddSnippet and
' RecordLetterSent commit it. The view must set ClientGUID (and AppointmentGUID) before
' GetLetterData or any of the e-mail methods.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.IO
Imports System.Net.Mail
Imports System.Text.RegularExpressions

''' <summary>
''' The letter editor's data: the merge fields it offers (each list a table of FieldID,
''' Description and DBFieldName; a field is written "(Description)" in a letter) and, for the
''' chosen client and appointment, one row of values per list to merge; the letter templates; the
''' snippets; and the recording of a letter or e-mail in the client's documents.
''' </summary>
Public Class TemplateEditorDXPresenter

    Private _view As ITemplateEditorTX
    ''' <summary>
    ''' Made once and kept for the presenter's life. Any commit here also saves whatever other edits
    ''' are pending in it.
    ''' </summary>
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As ITemplateEditorTX)
        _view = view
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        ' Each list's DBFieldName values come from the same name functions that GetLetterData uses
        ' for its column names, so fields and values line up.
        _view.ClientItems = ItemsOf(FieldNames(GetType(Client)))
        _view.ClientAddressItems = ItemsOf(AddressFieldNames())
        ' A single fixed field, whose value GetLetterData gets from ReminderSender.EmailAddress.
        _view.ClientEmailItems = ItemsOf({"EmailAddress"})
        _view.ClientPhoneItems = ItemsOf(PhoneFieldNames())
        _view.ClientHistoryItems = ItemsOf(FieldNames(GetType(ClientHistory)))
        _view.AppointmentItems = ItemsOf(AppointmentFieldNames())
        _view.ConsultationItems = ItemsOf(FieldNames(GetType(Consultation)))
        _view.ReferrerItems = ItemsOf(ReferrerFieldNames())
        ' These are whole tables, not fields; their values come from the GetClient… list methods
        ' below, not from GetLetterData.
        _view.ClientTables = ItemsOf({"MedicalConditionsAll", "MedicationsAll", "Supplements", "MedicalConditionsCurrent", "MedicationsCurrent"})
        ' GetLetterTemplateList reads the view's TemplateLocation, so that must be set before the
        ' presenter is built.
        GetClientList()
        GetLetterTemplateList()
        GetSnippetList()
    End Sub

    ''' <summary>
    ''' The unit of work of the snippets and the letters recorded; the view commits it.
    ''' </summary>
    Public ReadOnly Property uow() As UnitOfWork
        Get
            Return _uow
        End Get
    End Property

#Region "Merge fields"
    ''' <summary>
    ''' "FirstName" → "First Name": a space before each capital that follows a small letter or digit.
    ''' </summary>
    Public Function SplitCamelCase(ByVal text As String) As String
        ' The match has zero width, so no characters are lost. Runs of capitals stay joined:
        ' "ClientDOB" becomes "Client DOB", while "HTMLText" is left as it is. Nothing gives an
        ' empty string.
        Return Regex.Replace(If(text, ""), "(?<=[a-z0-9])(?=[A-Z])", " ")
    End Function

    Private Function ItemsOf(ByVal names As IEnumerable(Of String)) As DataTable
        ' FieldID numbers the names from 0 in the order given. Description is the spaced form
        ' shown in a letter; DBFieldName is the raw name that matches a data column.
        Dim t As New DataTable("Fields")
        t.Columns.Add("FieldID", GetType(Integer))
        t.Columns.Add("Description", GetType(String))
        t.Columns.Add("DBFieldName", GetType(String))
        Dim i = 0
        For Each n In names
            t.Rows.Add(i, SplitCamelCase(n), n)
            i += 1
        Next
        Return t
    End Function

    ''' <summary>
    ''' The stored members of a class that hold text, numbers, dates or flags (no keys or references).
    ''' </summary>
    Private Function FieldNames(ByVal type As Type) As List(Of String)
        ' This reads class metadata only, with no database query.
        Dim ci = _uow.GetClassInfo(type)
        ' Reference members (those with a ReferenceType), the key and any Guid member are dropped,
        ' so no link or id ever becomes a merge field; the rest keep class-info order.
        Return ci.PersistentProperties.Cast(Of XPMemberInfo)().Where(Function(m) m.ReferenceType Is Nothing AndAlso Not m.IsKey AndAlso m.MemberType IsNot GetType(Guid)).
            Select(Function(m) m.Name).ToList()
    End Function

    Private Function AddressFieldNames() As List(Of String)
        Dim names = FieldNames(GetType(Address))
        ' These three are not members of Address; GetLetterData fills them from the address's
        ' Postcode object.
        names.AddRange({"Suburb", "State", "Postcode"})
        Return names
    End Function

    Private Function PhoneFieldNames() As List(Of String)
        ' Every PhoneType is loaded on each call. Each type becomes a name with everything but
        ' letters and digits removed, so "Mobile Phone" becomes "MobilePhone", and names that
        ' collide after stripping are kept once.
        Return New XPCollection(Of PhoneType)(_uow).Where(Function(p) Not String.IsNullOrEmpty(p.PhoneType_)).
            Select(Function(p) Regex.Replace(p.PhoneType_, "[^A-Za-z0-9]", "")).Distinct().ToList()
    End Function

    Private Function AppointmentFieldNames() As List(Of String)
        Dim names = FieldNames(GetType(Appointments))
        ' These are filled by GetLetterData from the practitioner, the location and the
        ' appointment item; they are not members read from Appointments.
        names.AddRange({"PractitionerName", "Location", "ConsultationType"})
        Return names
    End Function

    Private Function ReferrerFieldNames() As List(Of String)
        Dim names = FieldNames(GetType(Referrers))
        ' These are filled by GetLetterData from the chosen referral; they are not members of
        ' Referrers.
        names.AddRange({"ReferrerTitle", "ReferralDate", "ReferralDetails"})
        Return names
    End Function

    ''' <summary>
    ''' One row of the object's stored values by name, a referred object given by its first text
    ''' member; extra columns are added by the caller.
    ''' </summary>
    Private Function RowOf(ByVal obj As XPBaseObject, ByVal names As IEnumerable(Of String)) As DataTable
        Dim t As New DataTable("Data")
        For Each n In names
            ' Columns are typed Object so that values of any member type fit.
            t.Columns.Add(n, GetType(Object))
        Next
        ' With no object the table has its columns but no row, and callers check Rows.Count or the
        ' object before writing extra columns.
        If obj Is Nothing Then Return t
        Dim row = t.NewRow()
        For Each n In names
            Dim m = obj.ClassInfo.FindMember(n)
            ' Names that are not members, such as the extra columns, stay DBNull for the caller to
            ' fill.
            If m Is Nothing Then Continue For
            Dim v = m.GetValue(obj)
            ' A referenced object is replaced by its readable text, so the cell never holds an
            ' object.
            If TypeOf v Is XPBaseObject Then v = TextOf(DirectCast(v, XPBaseObject))
            ' Nothing becomes DBNull, the DataTable's empty value.
            row(n) = If(v, DBNull.Value)
        Next
        t.Rows.Add(row)
        Return t
    End Function

    Private Shared Function TextOf(ByVal obj As XPBaseObject) As String
        ' The first String member in class-info order is used; a class with none falls back to
        ' ToString.
        Dim m = obj.ClassInfo.PersistentProperties.Cast(Of XPMemberInfo)().FirstOrDefault(Function(x) x.MemberType Is GetType(String))
        Return If(m Is Nothing, obj.ToString(), CStr(m.GetValue(obj)))
    End Function

    ''' <summary>
    ''' Loads the values of the chosen client (the view's ClientGUID) and appointment
    ''' (AppointmentGUID) for merging.
    ''' </summary>
    Public Sub GetLetterData()
        Dim clientGuid = _view.ClientGUID
        Dim client = GetClientDetails(clientGuid)
        ' ClientData is filtered on the key, so it holds at most the one client, or none.
        _view.ClientData = New XPCollection(Of Client)(_uow, CriteriaOperator.Parse("[ClientGUID] = ?", clientGuid))
        Dim histories = New XPCollection(Of ClientHistory)(_uow, CriteriaOperator.Parse("[Client.ClientGUID] = ?", clientGuid))
        ' With no history the view gets Nothing, not an empty collection.
        _view.ClientHistory = If(histories.Count > 0, histories, Nothing)

        Dim address As Address = Nothing
        ' Descending order on a Boolean puts the primary address first; if none is primary, the
        ' first listed is taken because the sort is stable.
        If client IsNot Nothing Then address = client.Addresses.Cast(Of Address)().OrderByDescending(Function(a) a.PrimaryAddress).FirstOrDefault()
        Dim addressData = RowOf(address, AddressFieldNames())
        If address IsNot Nothing AndAlso address.Postcode IsNot Nothing Then
            For Each n In {"Suburb", "State", "Postcode"}
                Dim m = address.Postcode.ClassInfo.FindMember(n)
                ' This overwrites the DBNull that RowOf left, but only for names the Postcode
                ' class actually has.
                If m IsNot Nothing Then addressData.Rows(0)(n) = If(m.GetValue(address.Postcode), DBNull.Value)
            Next
        End If
        _view.ClientAddressData = addressData

        Dim emailData As New DataTable("Data")
        emailData.Columns.Add("EmailAddress", GetType(Object))
        ' There is always one row, even when the client is Nothing.
        emailData.Rows.Add(ReminderSender.EmailAddress(client))
        _view.ClientEmailData = emailData

        Dim phoneData As New DataTable("Data")
        For Each n In PhoneFieldNames()
            phoneData.Columns.Add(n, GetType(Object))
        Next
        ' One row holds all phones; a cell is set only while it is still DBNull, so the first
        ' number of each type wins.
        Dim phoneRow = phoneData.NewRow()
        If client IsNot Nothing Then
            For Each p As Phone In client.Phones
                If p.PhoneType Is Nothing Then Continue For
                ' The type is stripped exactly as in PhoneFieldNames, so "Work (Direct)" becomes
                ' "WorkDirect" and finds its column; types with no column are skipped.
                Dim n = Regex.Replace(If(p.PhoneType.PhoneType_, ""), "[^A-Za-z0-9]", "")
                If phoneData.Columns.Contains(n) AndAlso phoneRow(n) Is DBNull.Value Then phoneRow(n) = p.PhoneNo
            Next
        End If
        phoneData.Rows.Add(phoneRow)
        _view.ClientPhoneData = phoneData

        ' A GUID with no appointment gives Nothing, and both the appointment and consultation data
        ' are then cleared.
        Dim appointment = _uow.GetObjectByKey(Of Appointments)(_view.AppointmentGUID)
        If appointment IsNot Nothing Then
            Dim appointmentData = RowOf(appointment, AppointmentFieldNames())
            ' PractitionerID and AppointmentLocationID are plain ids, not references, so names are
            ' looked up by query here.
            Dim practitioner = _uow.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", appointment.PractitionerID))
            Dim location = _uow.FindObject(Of Locations)(CriteriaOperator.Parse("[LocationID] = ?", appointment.AppointmentLocationID))
            appointmentData.Rows(0)("PractitionerName") = If(practitioner Is Nothing, "", practitioner.UserFirstLastName)
            appointmentData.Rows(0)("Location") = If(location Is Nothing, "", location.Location)
            ' AppointmentItemGUID holds an object here; its ItemDescription becomes the
            ' consultation type, or empty when unset.
            appointmentData.Rows(0)("ConsultationType") = If(appointment.AppointmentItemGUID Is Nothing, "", appointment.AppointmentItemGUID.ItemDescription)
            _view.AppointmentData = appointmentData
            ' Matched on the appointment's GUID; with no consultation, ConsultationData keeps its
            ' columns but has no row.
            Dim consultation = _uow.FindObject(Of Consultation)(CriteriaOperator.Parse("[AppointmentGUID] = ?", appointment.AppointmentGUID))
            _view.ConsultationData = RowOf(consultation, FieldNames(GetType(Consultation)))
        Else
            _view.AppointmentData = Nothing
            _view.ConsultationData = Nothing
        End If

        Dim referral As Referral = Nothing
        ' The current referral comes first, then the latest date: a current referral beats a newer
        ' one that is not current.
        If client IsNot Nothing Then referral = client.Referrals.Cast(Of Referral)().OrderByDescending(Function(r) r.IsCurrentReferral).ThenByDescending(Function(r) r.ReferralDate).FirstOrDefault()
        ' With no referral or no referrer, RowOf gives a table with no row, and the block below is
        ' skipped.
        Dim referrerData = RowOf(If(referral Is Nothing, Nothing, referral.Referrers), ReferrerFieldNames())
        If referral IsNot Nothing AndAlso referrerData.Rows.Count > 0 Then
            referrerData.Rows(0)("ReferrerTitle") = If(referral.Referrers Is Nothing, "", GetTitle(referral.Referrers.ReferrerTitleGUID))
            referrerData.Rows(0)("ReferralDate") = referral.ReferralDate
            referrerData.Rows(0)("ReferralDetails") = If(referral.ReferralDetails, "")
        End If
        _view.ReferrerData = referrerData
    End Sub
#End Region

#Region "Lists"
    Public Sub GetClientList()
        _view.ClientList = UserVisibleClientList.GetList(False, False, True, False, False, -1)
    End Sub

    Public Sub GetClientAppointmentList(ByVal clientGUID As Guid)
        ' Rows are built by hand in the same order as the two property names below: cancelled
        ' appointments are left out, and the newest comes first.
        Dim rows As New List(Of DevExpress.Xpo.DB.SelectStatementResultRow)
        For Each a As Appointments In New XPCollection(Of Appointments)(_uow, CriteriaOperator.Parse("[Client.ClientGUID] = ? And [AppointmentCancelled] = False", clientGUID),
                                                                      New SortProperty("AppointmentStartTime", DevExpress.Xpo.DB.SortingDirection.Descending))
            rows.Add(New DevExpress.Xpo.DB.SelectStatementResultRow(New Object() {a.AppointmentGUID, a.AppointmentStartTime}))
        Next
        _view.ClientAppointmentList = New XPDataView(_uow.Dictionary, _uow.GetClassInfo(GetType(Appointments)), {"AppointmentGUID", "AppointmentStartTime"},
                                                     New DevExpress.Xpo.DB.SelectedData(New DevExpress.Xpo.DB.SelectStatementResult(rows)))
    End Sub

    ''' <summary>
    ''' The letter templates: the documents in the template folder (key, name, path).
    ''' </summary>
    Public Sub GetLetterTemplateList()
        Dim t As New DataTable("Templates")
        t.Columns.Add("TemplateID", GetType(Integer))
        t.Columns.Add("TemplateName", GetType(String))
        t.Columns.Add("TemplatePath", GetType(String))
        Dim folder = _view.TemplateLocation
        ' A folder that is unset or missing gives an empty table, not an error.
        If Not String.IsNullOrEmpty(folder) AndAlso Directory.Exists(folder) Then
            Dim i = 0
            ' Only .docx, .doc, .rtf and .txt are taken, matched without regard to case and sorted
            ' by full path. TemplateID follows that order, so ids shift when files are added.
            For Each f In Directory.GetFiles(folder).Where(Function(x) {".docx", ".doc", ".rtf", ".txt"}.Contains(Path.GetExtension(x).ToLowerInvariant())).OrderBy(Function(x) x)
                t.Rows.Add(i, Path.GetFileNameWithoutExtension(f), f)
                i += 1
            Next
        End If
        _view.LetterTemplateList = t
    End Sub

    Public Sub GetSnippetList()
        ' A new collection each call, so the view rebinds after AddSnippet.
        _view.SnippetItems = New XPCollection(Of SnippetCategory)(_uow)
    End Sub

    Public Sub AddSnippet(ByVal description As String, ByVal categoryGuid As Guid, ByVal text As String, ByVal richText As String)
        Dim s As New Snippets(_uow)
        s.SnippetGUID = Guid.NewGuid
        s.SnippetDescription = description
        s.SnippetCategory = _uow.GetObjectByKey(Of SnippetCategory)(categoryGuid)
        ' Plain text is stored as the rich text when no rich text is given.
        s.SnippetRichText = If(String.IsNullOrEmpty(richText), text, richText)
        ' SnippetText is set by name only when the class has such a member.
        If s.ClassInfo.FindMember("SnippetText") IsNot Nothing Then s.SetMemberValue("SnippetText", text)
        ' This commits the whole unit of work, including any other edits pending in it.
        _uow.CommitChanges()
        GetSnippetList()
    End Sub
#End Region

#Region "Client details"
    Public Function GetClientDetails(ByVal clientGUID As Guid) As Client
        Return _uow.GetObjectByKey(Of Client)(clientGUID)
    End Function

    Public Function GetFriendlyClientID(ByVal clientGUID As Guid) As String
        Dim c = GetClientDetails(clientGUID)
        Return If(c Is Nothing, "", If(c.FriendlyClientID, ""))
    End Function

    Public Function GetClientReferrerName(ByVal referredByClient As Guid) As String
        Dim c = GetClientDetails(referredByClient)
        Return If(c Is Nothing, "", c.ClientFirstLastName)
    End Function

    Public Function GetTitle(ByVal titleGUID As Guid) As String
        Dim t = _uow.GetObjectByKey(Of Titles)(titleGUID)
        Return If(t Is Nothing, "", t.Title)
    End Function

    Public Function GetBenefitType() As String
        Dim c = GetClientDetails(_view.ClientGUID)
        If c Is Nothing Then Return ""
        Dim b = _uow.GetObjectByKey(Of BenefitType)(c.BenefitTypeGUID)
        Return If(b Is Nothing, "", If(b.BenefitType_, ""))
    End Function

    Public Function GetClientPractitioner(ByVal clientGUID As Guid) As Users
        Dim c = GetClientDetails(clientGUID)
        ' A zero id is treated as no practitioner, and no query is made.
        If c Is Nothing OrElse c.ClientPractitionerID = 0 Then Return Nothing
        Return _uow.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", c.ClientPractitionerID))
    End Function

    Public Function ClientHasEMailAddress(ByVal clientGUID As Guid) As Boolean
        ' True when at least one subscribed, non-empty address exists.
        Return GetClientEmail(clientGUID).Length > 0
    End Function

    Public Function GetClientEmail(ByVal clientGUID As Guid) As String()
        Dim c = GetClientDetails(clientGUID)
        If c Is Nothing Then Return New String() {}
        ' Unsubscribed and blank addresses are dropped, and the primary comes first. If the
        ' primary is unsubscribed and a second address exists, only the second is returned.
        Return c.Emails.Cast(Of Email)().Where(Function(e) Not e.Unsubscribed AndAlso Not String.IsNullOrEmpty(e.EmailAddress)).
            OrderByDescending(Function(e) e.PrimaryEmail).Select(Function(e) e.EmailAddress).ToArray()
    End Function

    ''' <summary>
    ''' The start of the client's first appointment (not cancelled), or Nothing.
    ''' </summary>
    Public Function GetFirstAppointmentDate() As Date
        ' Nothing as a Date is Date.MinValue, so callers must test for that value.
        Dim a = ClientAppointments(False).OrderBy(Function(x) x.AppointmentStartTime).FirstOrDefault()
        Return If(a Is Nothing, Nothing, a.AppointmentStartTime)
    End Function

    ''' <summary>
    ''' The start of the client's next appointment from now, or Nothing.
    ''' </summary>
    Public Function GetNextAppointmentDate() As Date
        Dim a = ClientAppointments(True).OrderBy(Function(x) x.AppointmentStartTime).FirstOrDefault()
        Return If(a Is Nothing, Nothing, a.AppointmentStartTime)
    End Function

    Private Function ClientAppointments(ByVal futureOnly As Boolean) As IEnumerable(Of Appointments)
        Dim criteria = CriteriaOperator.Parse("[Client.ClientGUID] = ? And [AppointmentCancelled] = False", _view.ClientGUID)
        ' Strictly after Now at call time, so an appointment already started is not counted as
        ' next.
        If futureOnly Then criteria = CriteriaOperator.And(criteria, CriteriaOperator.Parse("[AppointmentStartTime] > ?", Now))
        Return New XPCollection(Of Appointments)(_uow, criteria)
    End Function

    Private Function ClientList(Of T As XPBaseObject)(ByVal valueMember As String) As XPView
        ' Gives one column, named by valueMember (a path through a reference), for each row of T
        ' belonging to the view's client.
        Return New XPView(_uow, GetType(T), valueMember, CriteriaOperator.Parse("[Client.ClientGUID] = ?", _view.ClientGUID))
    End Function

    ''' <summary>
    ''' The "current" lists keep the entries with no end recorded (all, where the class records none).
    ''' </summary>
    Private Function CurrentOnly(ByVal view As XPView, ByVal type As Type) As XPView
        Dim ci = _uow.GetClassInfo(type)
        ' The IsNull filter is added only where the class has DateEnded, and it is ANDed with the
        ' client filter already on the view.
        If ci.FindMember("DateEnded") IsNot Nothing Then view.Criteria = CriteriaOperator.And(view.Criteria, CriteriaOperator.Parse("IsNull([DateEnded])"))
        Return view
    End Function

    Public Function GetClientMedicalConditions() As XPView
        Return ClientList(Of ClientMedicalConditions)("MedicalConditions.MedicalConditionDescription")
    End Function

    Public Function GetClientMedicalConditionsCurrent() As XPView
        Return CurrentOnly(GetClientMedicalConditions(), GetType(ClientMedicalConditions))
    End Function

    Public Function GetClientMedications() As XPView
        Return ClientList(Of ClientMedications)("Medications.Medication")
    End Function

    Public Function GetClientMedicationsCurrent() As XPView
        Return CurrentOnly(GetClientMedications(), GetType(ClientMedications))
    End Function

    Public Function GetClientSupplements() As XPView
        Return ClientList(Of ClientSupplements)("Supplements.SupplementDescription")
    End Function
#End Region

#Region "Sending and recording"
    ''' <summary>
    ''' Records a letter in the client's documents (a Contacts row of kind Document holding the
    ''' file) and gives the record's key.
    ''' </summary>
    Public Function RecordLetterSent(ByVal clientGUID As Guid, ByVal fileName As String, ByVal documentType As String) As String
        Dim c As New Contacts(_uow)
        c.ContactGUID = Guid.NewGuid
        c.Client = GetClientDetails(clientGUID)
        ' The Document contact type is found by using its enum value as the key.
        c.ContactTypes = _uow.GetObjectByKey(Of ContactTypes)(CInt(ApplicationEnums.ContactType.Document))
        c.ContactDate = Today
        ' ContactDate holds only today's date; ContactTime holds the full current time.
        c.ContactTime = Now
        c.DocumentLocation = fileName
        c.MessageDetail = documentType
        c.UserID = _view.UserID
        ' This commits every pending edit in the unit of work, not only the new record.
        _uow.CommitChanges()
        Return c.ContactGUID.ToString()
    End Function

    ''' <summary>
    ''' E-mails the letter (its text, or the attachment the view prepared) to the view's recipients.
    ''' </summary>
    Public Sub EMailDoco(ByVal body As String, ByVal alsoSendToClient As Boolean, ByVal MPS As MPSettings)
        Dim files As New List(Of String)
        ' Only the view's one prepared attachment is sent, if there is one.
        If Not String.IsNullOrEmpty(_view.FileAttachment) Then files.Add(_view.FileAttachment)
        SendMail(body, files, alsoSendToClient, MPS)
    End Sub

    ''' <summary>
    ''' As EMailDoco, with the files listed (FileName column) attached.
    ''' </summary>
    Public Sub EMailWithMultipleAttachments(ByVal body As String, ByVal attachments As DataTable, ByVal alsoSendToClient As Boolean, ByVal MPS As MPSettings)
        Dim files As New List(Of String)
        If Not String.IsNullOrEmpty(_view.FileAttachment) Then files.Add(_view.FileAttachment)
        If attachments IsNot Nothing Then
            For Each r As DataRow In attachments.Rows
                ' Each row's FileName is attached as a file path, after the view's own attachment.
                files.Add(CStr(r("FileName")))
            Next
        End If
        SendMail(body, files, alsoSendToClient, MPS)
    End Sub

    Private Sub SendMail(ByVal body As String, ByVal files As List(Of String), ByVal alsoSendToClient As Boolean, ByVal MPS As MPSettings)
        Dim recipients As New List(Of String)(If(_view.Recipients, New String() {}))
        ' The client's addresses are added only on request, skipping any the view already listed.
        If alsoSendToClient Then recipients.AddRange(GetClientEmail(_view.ClientGUID).Where(Function(a) Not recipients.Contains(a)))
        recipients = recipients.Where(Function(a) Not String.IsNullOrWhiteSpace(a)).Distinct().ToList()
        ' With no recipients, nothing is sent and nothing is recorded.
        If recipients.Count = 0 Then Return
        Using message As New MailMessage()
            message.From = New MailAddress(MPS.UserEmailAddress)
            For Each a In recipients
                message.To.Add(a)
            Next
            message.Subject = If(_view.EmailSubject, "")
            message.Body = body
            For Each f In files
                message.Attachments.Add(New Attachment(f))
            Next
            ' A port of 0 or less falls back to 25, and credentials are set only when a username
            ' is given.
            Using smtp As New SmtpClient(MPS.SMTPServer, If(MPS.SMTPPort > 0, MPS.SMTPPort, 25))
                smtp.EnableSsl = MPS.SMTPUseSSL
                If Not String.IsNullOrEmpty(MPS.SMTPUsername) Then smtp.Credentials = New Net.NetworkCredential(MPS.SMTPUsername, MPS.SMTPPassword)
                ' If sending throws, the call exits before the record below, so the letter is
                ' recorded only after Send returns.
                smtp.Send(message)
            End Using
        End Using
        ' The first attached file (or an empty path) is recorded, with "E-mail: " and the subject
        ' as the detail; this also commits the unit of work.
        RecordLetterSent(_view.ClientGUID, If(files.Count > 0, files(0), ""), "E-mail: " & If(_view.EmailSubject, ""))
    End Sub
#End Region

End Class
