Imports System.Linq
Imports System.Text
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter of the Users options page: the users (edited in place through the bound editors and
''' saved by Save), the lists their editors pick from, and resetting a user's client access to the
''' defaults of the user's role.
''' </summary>
Public Class UsersPresenter

    Private _view As IUsers
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IUsers)
        _view = view
        _uOW = New UnitOfWork
    End Sub

    ''' <summary>
    ''' Every user, in name order; the page binds its editors to it.
    ''' </summary>
    Public ReadOnly Property Model() As XPCollection(Of Users)

    ''' <summary>
    ''' Fills the page: the users and each lookup list.
    ''' </summary>
    Public Sub Init()
        _Model = New XPCollection(Of Users)(_uOW, Nothing,
            New SortProperty(Users.Fields.UserFirstName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending),
            New SortProperty(Users.Fields.UserLastName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.UserList = Model
        _view.TitleList = TitleList()
        _view.RoleList = RoleList()
        _view.LocationsList = New XPCollection(Of Locations)(_uOW,
            New BinaryOperator(Locations.Fields.LocationInactive.PropertyName, False),
            New SortProperty(Locations.Fields.Location.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.HealthFundList = New XPCollection(Of HealthFund)(_uOW, Nothing,
            New SortProperty("HealthFund_", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.SMSTemplateList = TemplatesOf(ApplicationEnums.ReminderType.AppointmentReminder)
        _view.SMSConfirmationTemplateList = TemplatesOf(ApplicationEnums.ReminderType.ConfirmationMessage)
        _view.EmailTemplateList = TemplatesOf(ApplicationEnums.ReminderType.Email)
        _view.MedicareAuthGroupList = New XPCollection(Of MedicareAuthGroup)(_uOW,
            New BinaryOperator("AuthGroupActive", True),
            New SortProperty("AuthGroupName", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' The templates of one kind of message (Templates.ContactTypeID holds the ReminderType).
    ''' </summary>
    Private Function TemplatesOf(ByVal kind As ApplicationEnums.ReminderType) As XPCollection(Of Templates)
        Return New XPCollection(Of Templates)(_uOW, New BinaryOperator("ContactTypeID", CInt(kind)),
            New SortProperty("TemplateName", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    Public Function TitleList() As XPCollection(Of Titles)
        Return New XPCollection(Of Titles)(_uOW, Nothing,
            New SortProperty("Title", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    Public Function RoleList() As XPCollection(Of Role)
        Return New XPCollection(Of Role)(_uOW, Nothing,
            New SortProperty("Role", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    ''' <summary>
    ''' Makes the user with this ID the page's current user.
    ''' </summary>
    Public Sub SelectUser(ByVal userID As Integer)
        _view.User = Model.FirstOrDefault(Function(u) u.UserID = userID)
    End Sub

    ''' <summary>
    ''' One more than the highest user ID saved or still waiting to be saved on the page.
    ''' </summary>
    Public Function GetNextUserID() As Integer
        Dim saved As Object = _uOW.Evaluate(Of Users)(CriteriaOperator.Parse("Max(UserID)"), Nothing)
        Dim highest As Integer = If(saved Is Nothing OrElse IsDBNull(saved), 0, CInt(saved))
        If Model IsNot Nothing AndAlso Model.Count > 0 Then highest = Math.Max(highest, Model.Max(Function(u) u.UserID))
        Return highest + 1
    End Function

    ''' <summary>
    ''' Saves the page's changes. With addClientAccess set, users new to the practice also get
    ''' their client access rows (the defaults of their role) once saved.
    ''' </summary>
    Public Sub Save(Optional ByVal addClientAccess As Boolean = False)
        _uOW.CommitChanges()
        If addClientAccess Then
            Dim helper As New ClientAccessHelper()
            helper.LoadMissingClientAccessRecords()
        End If
    End Sub

    ''' <summary>
    ''' Resets the current user's client access to the defaults of the user's role and tells what
    ''' changed. With includeManualUpdates set (the "exclude Manual Updates" choice), rows that were
    ''' set by hand keep their values.
    ''' </summary>
    Public Function ResetPermissions(ByVal includeManualUpdates As Boolean) As String
        Dim user As Users = _view.User
        If user Is Nothing Then Return "No user is selected."
        Dim helper As New ClientAccessHelper()
        Dim summary As New StringBuilder()
        For Each r In helper.SetDefaultClientAccessPermissions(user.RoleID, False, includeManualUpdates, user, Nothing)
            summary.AppendLine(r.UserName)
            summary.AppendFormat("Demographics: {0} changed", r.Demographics).AppendLine()
            summary.AppendFormat("History: {0} changed", r.History).AppendLine()
            summary.AppendFormat("Consultations: {0} changed", r.Consultations).AppendLine()
            summary.AppendFormat("Documents: {0} changed", r.Documents).AppendLine()
        Next
        Return summary.ToString()
    End Function

End Class
