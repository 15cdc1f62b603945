Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports CalteBex

''' <summary>
''' The new-client form. The form makes the client in Uow; this presenter gives it its lookups, the
''' next client ID (when IDs are generated), the clients whose surname matches, and removes the
''' placeholder client again when the form is cancelled.
''' </summary>
Public Class ClientNewPresenter

    Private _view As IClientNew
    Private _uow As UnitOfWork
    Private _issuedClientID As String = ""

    Public Sub New(ByVal view As IClientNew)
        _view = view
        Init()
    End Sub

    Public ReadOnly Property Uow() As UnitOfWork
        Get
            If IsNothing(_uow) Then
                _uow = New UnitOfWork(XpoDefault.DataLayer)
            End If
            Return _uow
        End Get
    End Property

    Private Sub Init()
        _view.ClientTitleList = SortedList(Of Titles)(Uow, "Title")
        _view.EthnicityList = SortedList(Of Ethnicity)(Uow, "Ethnicity_")
        _view.HealthFundList = SortedList(Of HealthFund)(Uow, "HealthFund_")
        _view.MaritalStatusList = SortedList(Of MaritalStatus)(Uow, "MaritalStatus_")
        _view.OccupationList = SortedList(Of Occupations)(Uow, "Occupation")
        _view.PreferredPaymentTypeList = SortedList(Of PaymentTypes)(Uow, "PaymentType", New BinaryOperator("Enabled", True))
        _view.ThirdPartyList = ThirdParties(Uow)
        _view.PhoneTypes = SortedList(Of PhoneType)(Uow, "PhoneType_")
    End Sub

    ''' <summary>
    ''' The postcode list is large, so the form asks for it when a postcode editor first opens.
    ''' </summary>
    Public Sub LoadPostalCodeList()
        _view.PostalCodeList = SortedList(Of Postcode)(Uow, "Suburb")
    End Sub

    Private Shared ReadOnly Property AutoGenerate() As Boolean
        Get
            Return Config.getDBOptionValue("AutoGenerateClientID", "").ToLower.Equals("true")
        End Get
    End Property

    ''' <summary>
    ''' With generated IDs, takes the next number (LastGeneratedClientID + 1, kept in the options)
    ''' and formats it: ClientIDFormat around the number padded to ClientIDNumberLength digits,
    ''' e.g. "MP-{0}" and 4 digits give "MP-0001". Without generated IDs it returns "".
    ''' </summary>
    Public Function GetNewClientID() As String
        If Not AutoGenerate Then Return ""
        Dim lastID As Integer = CInt(Val(Config.getDBOptionValue("LastGeneratedClientID", "0")))
        Dim nextID As Integer = lastID + 1
        Config.setDBOptionValue("LastGeneratedClientID", String.Format("{0}", nextID))
        _issuedClientID = GetNewClientIDText(nextID)
        Return _issuedClientID
    End Function

    ''' <summary>
    ''' Gives back the number taken by GetNewClientID when the form is cancelled, unless another
    ''' client has taken a later number meanwhile.
    ''' </summary>
    Public Sub ResetNextClientID()
        If Not AutoGenerate OrElse _issuedClientID = "" Then Return
        Dim lastID As Integer = CInt(Val(Config.getDBOptionValue("LastGeneratedClientID", "0")))
        If GetNewClientIDText(lastID) = _issuedClientID Then
            Config.setDBOptionValue("LastGeneratedClientID", String.Format("{0}", lastID - 1))
        End If
        _issuedClientID = ""
    End Sub

    Private Shared Function GetNewClientIDText(ByVal number As Integer) As String
        Dim digits As Integer = CInt(Val(Config.getDBOptionValue("ClientIDNumberLength", "0")))
        Dim format As String = Config.getDBOptionValue("ClientIDFormat", "{0}")
        If format = "" Then format = "{0}"
        Return String.Format(format, String.Format("{0:" & "0".PadLeft(Math.Max(digits, 1), "0"c) & "}", number))
    End Function

    ''' <summary>
    ''' True when no other client has this client ID. An empty ID is always valid.
    ''' </summary>
    Public Function ValidateClientID(ByVal ID As String) As Boolean
        If String.IsNullOrEmpty(ID) Then Return True
        Using s As New Session(XpoDefault.DataLayer)
            Dim other As Client = s.FindObject(Of Client)(CriteriaOperator.Parse("[FriendlyClientID] = ? And [ClientGUID] <> ?", ID, _view.ClientGUID))
            Return other Is Nothing
        End Using
    End Function

    ''' <summary>
    ''' Lists (ClientGUID, ClientName) the clients whose last name starts with the text, leaving out
    ''' the client being made. Less than two letters list nothing.
    ''' </summary>
    Public Sub GetMatches(ByVal lastName As String)
        Dim dt As New DataTable("PossibleMatches")
        dt.Columns.Add("ClientGUID", GetType(Guid))
        dt.Columns.Add("ClientName", GetType(String))
        Dim text As String = If(lastName, "").Trim
        If text.Length >= 2 Then
            Using s As New Session(XpoDefault.DataLayer)
                Dim matches As New XPCollection(Of Client)(s, CriteriaOperator.Parse("StartsWith([LastName], ?) And [ClientGUID] <> ?", text, _view.ClientGUID),
                                                            New SortProperty("LastName", DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                            New SortProperty("FirstName", DevExpress.Xpo.DB.SortingDirection.Ascending))
                For Each c As Client In matches
                    Dim name As String = c.ClientLastFirstName
                    If c.DateOfBirth <> Date.MinValue Then name &= String.Format(" ({0:d})", c.DateOfBirth)
                    dt.Rows.Add(c.ClientGUID, name)
                Next
            End Using
        End If
        _view.PossibleMatchesList = dt
    End Sub

    ''' <summary>
    ''' Deletes the placeholder client the form saved on opening, with the rows made for it.
    ''' </summary>
    Public Sub DeleteNewClientRecord()
        If _view.ClientGUID = Guid.Empty Then Return
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim client As Client = uow.GetObjectByKey(Of Client)(_view.ClientGUID)
            If client Is Nothing Then Return
            Dim clientCriteria = CriteriaOperator.Parse("[Client.ClientGUID] = ?", _view.ClientGUID)
            uow.Delete(New XPCollection(Of ClientAccess)(uow, clientCriteria))
            uow.Delete(New XPCollection(Of Referral)(uow, clientCriteria))
            uow.Delete(New XPCollection(Of ClientHealthIdentifier)(uow, clientCriteria))
            client.Delete()
            uow.CommitChanges()
        End Using
    End Sub

End Class
