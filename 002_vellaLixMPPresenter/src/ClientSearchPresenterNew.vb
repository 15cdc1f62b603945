Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Finds clients for the client search control by name, phone number, client ID or referral, and
''' returns one row per client (ClientGUID, FriendlyClientID, FirstName, LastName, PhoneNo,
''' Inactive, ReferralOrderNo, ReferralATAPSNo, EAPReferralNumber). Only clients the current user
''' may see are listed; inactive clients only when MPS.IncludeInactiveClientsInClientList is set.
''' </summary>
Public Class ClientSearchPresenterNew

    Public Enum SearchByOption
        ALL = 0
        NAME = 1
        PHONE = 2
        CLIENTID = 3
        REFERRAL = 4
    End Enum

    Private _view As IClientSearchNew
    Private _searchBy As SearchByOption
    Private _clientFilter As String
    Private _session As UnitOfWork

    ''' <summary>
    ''' clientFilter, when not empty, is a criteria string every listed client must also meet.
    ''' </summary>
    Public Sub New(ByVal view As IClientSearchNew, ByVal searchBy As SearchByOption, ByVal clientFilter As String)
        _view = view
        _searchBy = searchBy
        _clientFilter = clientFilter
    End Sub

    ''' <summary>
    ''' The unit of work the search reads through; the result's links (a client's appointments
    ''' and phone numbers) open their lists in it.
    ''' </summary>
    Public ReadOnly Property Session() As UnitOfWork
        Get
            If IsNothing(_session) Then
                _session = New UnitOfWork(XpoDefault.DataLayer)
            End If
            Return _session
        End Get
    End Property

    Public ReadOnly Property SearchBy() As SearchByOption
        Get
            Return _searchBy
        End Get
    End Property

    ''' <summary>
    ''' Clients whose name, phone number, client ID or current referral numbers match the text.
    ''' </summary>
    Public Function GetClientsByAll(ByVal searchText As String, ByVal MPS As MPSettings) As DataTable
        Dim byName = MatchingClients(SearchByOption.NAME, searchText, MPS)
        Dim found As New List(Of Client)(byName)
        For Each opt In {SearchByOption.PHONE, SearchByOption.CLIENTID, SearchByOption.REFERRAL}
            For Each c In MatchingClients(opt, searchText, MPS)
                If Not found.Contains(c) Then found.Add(c)
            Next
        Next
        Return ToTable(found)
    End Function

    ''' <summary>
    ''' NAME matches the start of the first, last or preferred name (or "first last"), PHONE the
    ''' digits of any phone number, CLIENTID the start of the client ID.
    ''' </summary>
    Public Function GetClientsByNameOrPhone(ByVal searchBy As SearchByOption, ByVal searchText As String, ByVal MPS As MPSettings) As DataTable
        _searchBy = searchBy
        Return ToTable(MatchingClients(searchBy, searchText, MPS))
    End Function

    ''' <summary>
    ''' Clients with a referral whose order, ATAPS or EAP number matches the text.
    ''' </summary>
    Public Function GetClientsByReferral(ByVal searchBy As SearchByOption, ByVal searchText As String, ByVal MPS As MPSettings) As DataTable
        _searchBy = searchBy
        Return ToTable(MatchingClients(SearchByOption.REFERRAL, searchText, MPS))
    End Function

    Private Function MatchingClients(ByVal searchBy As SearchByOption, ByVal searchText As String, ByVal MPS As MPSettings) As List(Of Client)
        ' The view doubles quotes for its find filter; here the text is compared as typed.
        Dim text As String = If(searchText, "").Replace("''", "'").Trim
        Dim result As New List(Of Client)
        If text = "" Then Return result

        Dim includeInactive As Boolean = Not IsNothing(MPS) AndAlso MPS.IncludeInactiveClientsInClientList
        Dim visible As New HashSet(Of Guid)
        For Each item In UserVisibleClientList.GetList(includeInactive, True, False, False, False, -1)
            visible.Add(item.ClientGUID)
        Next

        Dim criteria As CriteriaOperator = Nothing
        If Not String.IsNullOrEmpty(_clientFilter) Then criteria = CriteriaOperator.Parse(_clientFilter)
        Dim digits As String = OnlyDigits(text)

        For Each c As Client In New XPCollection(Of Client)(Session, criteria)
            If Not visible.Contains(c.ClientGUID) Then Continue For
            If Not includeInactive AndAlso IsInactive(c) Then Continue For
            Dim isMatch As Boolean
            Select Case searchBy
                Case SearchByOption.NAME
                    isMatch = StartsWith(c.FirstName, text) OrElse StartsWith(c.LastName, text) OrElse StartsWith(c.PreferredName, text) _
                        OrElse StartsWith(c.FirstName & " " & c.LastName, text) OrElse StartsWith(c.LastName & ", " & c.FirstName, text)
                Case SearchByOption.PHONE
                    isMatch = digits <> "" AndAlso c.Phones.Cast(Of Phone).Any(Function(p) OnlyDigits(p.PhoneNo).Contains(digits))
                Case SearchByOption.CLIENTID
                    isMatch = StartsWith(c.FriendlyClientID, text)
                Case SearchByOption.REFERRAL
                    isMatch = c.Referrals.Cast(Of Referral).Any(Function(r) CStr(r.ReferralOrderNo) = text OrElse StartsWith(r.ReferralATAPSNo, text) OrElse StartsWith(r.EAPReferralNumber, text))
            End Select
            If isMatch Then result.Add(c)
        Next
        Return result.OrderBy(Function(c) c.LastName).ThenBy(Function(c) c.FirstName).ToList
    End Function

    Private Shared Function IsInactive(ByVal c As Client) As Boolean
        Return c.Archived OrElse c.ClientEntryTypeID = CEntryType.Archived
    End Function

    Private Shared Function StartsWith(ByVal value As String, ByVal text As String) As Boolean
        Return Not String.IsNullOrEmpty(value) AndAlso value.StartsWith(text, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function OnlyDigits(ByVal value As String) As String
        Return New String(If(value, "").Where(Function(ch) Char.IsDigit(ch)).ToArray)
    End Function

    Private Function ToTable(ByVal clients As IEnumerable(Of Client)) As DataTable
        Dim dt As New DataTable("ClientSearch")
        dt.Columns.Add("ClientGUID", GetType(Guid))
        dt.Columns.Add("FriendlyClientID", GetType(String))
        dt.Columns.Add("FirstName", GetType(String))
        dt.Columns.Add("LastName", GetType(String))
        dt.Columns.Add("PhoneNo", GetType(String))
        dt.Columns.Add("Inactive", GetType(Boolean))
        dt.Columns.Add("ReferralOrderNo", GetType(String))
        dt.Columns.Add("ReferralATAPSNo", GetType(String))
        dt.Columns.Add("EAPReferralNumber", GetType(String))
        For Each c In clients
            ' The current referral (the latest one when none is marked current) fills the
            ' referral columns.
            Dim refs = c.Referrals.Cast(Of Referral).OrderByDescending(Function(r) r.IsCurrentReferral).ThenByDescending(Function(r) r.ReferralDate).ToList
            Dim ref As Referral = refs.FirstOrDefault
            dt.Rows.Add(c.ClientGUID, c.FriendlyClientID, c.FirstName, c.LastName,
                        String.Join(", ", c.Phones.Cast(Of Phone).Where(Function(p) Not String.IsNullOrEmpty(p.PhoneNo)).Select(Function(p) p.PhoneNo)),
                        IsInactive(c),
                        If(ref Is Nothing, Nothing, CStr(ref.ReferralOrderNo)),
                        If(ref Is Nothing, Nothing, ref.ReferralATAPSNo),
                        If(ref Is Nothing, Nothing, ref.EAPReferralNumber))
        Next
        Return dt
    End Function

End Class
