Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Which users may see a client. The view's permitted list holds the client's ClientAccess rows
''' with any access, the not-permitted list those with none. A new client first gets one row per
''' active user with the access the user's role gives by default.
''' </summary>
Public Class ClientAccessPresenter

    Private _view As IClientAccess
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As IClientAccess, ByVal isNewClient As Boolean)
        _view = view
        LoadData(isNewClient)
    End Sub

    ''' <summary>
    ''' The unit of work the view's access rows are kept in; the view makes moved rows in it.
    ''' </summary>
    Public ReadOnly Property UOW() As UnitOfWork
        Get
            If IsNothing(_uow) Then
                _uow = New UnitOfWork(XpoDefault.DataLayer)
            End If
            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' Reads the client's access rows afresh. With isNewClient the missing rows of the active users
    ''' are added first, with their role's default access, and saved.
    ''' </summary>
    Public Sub LoadData(ByVal isNewClient As Boolean)
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        If _view.ClientGUID = Guid.Empty Then Return
        Dim client As Client = UOW.GetObjectByKey(Of Client)(_view.ClientGUID)
        If client Is Nothing Then Return

        If isNewClient Then
            AddMissingUsers(client)
        End If

        Dim clientCriteria = CriteriaOperator.Parse("[Client.ClientGUID] = ?", _view.ClientGUID)
        _view.PermittedUsers = New XPCollection(Of ClientAccess)(UOW, CriteriaOperator.And(clientCriteria,
            CriteriaOperator.Parse("[Demographics] > 0 Or [History] > 0 Or [Consultations] > 0 Or [Documents] > 0")))
        _view.NotPermittedUsers = New XPCollection(Of ClientAccess)(UOW, CriteriaOperator.And(clientCriteria,
            CriteriaOperator.Parse("[Demographics] = 0 And [History] = 0 And [Consultations] = 0 And [Documents] = 0")))
        ' The practitioner editors are bound to the view's practitioner list again, so they show
        ' the users of the rows just read.
        Dim practitioners = _view.PractitionerList
        _view.PractitionerList = practitioners
    End Sub

    Private Sub AddMissingUsers(ByVal client As Client)
        Dim have As New HashSet(Of Integer)
        For Each ca As ClientAccess In New XPCollection(Of ClientAccess)(UOW, CriteriaOperator.Parse("[Client.ClientGUID] = ?", client.ClientGUID))
            If ca.User IsNot Nothing Then have.Add(ca.User.UserID)
        Next
        Dim helper As New ClientAccessHelper
        Dim users As IEnumerable(Of Users) = _view.ActiveUserList
        If users Is Nothing Then users = New XPCollection(Of Users)(UOW, New BinaryOperator("UserEnabled", True))
        For Each activeUser As Users In users
            If have.Contains(activeUser.UserID) Then Continue For
            Dim perm As New ClientAccess(UOW)
            perm.Client = client
            perm.User = UOW.GetObjectByKey(Of Users)(activeUser.UserID)
            perm.PrimaryPractitioner = (client.ClientPractitionerID = activeUser.UserID)
            helper.SetDefaultClientAccessPermissions(perm.User.RoleID, False, False, Nothing, perm)
            have.Add(activeUser.UserID)
        Next
        UOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Saves both lists. A user moved between the lists has a new row there; the client's other
    ''' rows of that user (the ones no list holds any more) are deleted.
    ''' </summary>
    Public Sub SaveChanges()
        Dim kept As New HashSet(Of Guid)
        For Each list In {_view.PermittedUsers, _view.NotPermittedUsers}
            If list Is Nothing Then Continue For
            For Each ca As ClientAccess In list
                kept.Add(ca.ClientAccessGUID)
            Next
        Next
        For Each ca As ClientAccess In New XPCollection(Of ClientAccess)(UOW, CriteriaOperator.Parse("[Client.ClientGUID] = ?", _view.ClientGUID)).ToList
            If Not kept.Contains(ca.ClientAccessGUID) Then ca.Delete()
        Next
        UOW.CommitChanges()
        PermissionsManager.LoadClientAccessListForUser()
    End Sub

End Class
