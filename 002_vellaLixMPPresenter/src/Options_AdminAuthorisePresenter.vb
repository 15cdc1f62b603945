Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter of the administrator authorisation dialog: offers the enabled users whose role holds
''' the permission being authorised, and accepts one of them with their password.
''' </summary>
Public Class Options_AdminAuthorisePresenter

    Private _view As IOptions_AdminAuthorise
    Private _permissionToCheck As Integer
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IOptions_AdminAuthorise, ByVal PermissionToCheck As Integer)
        _view = view
        _permissionToCheck = PermissionToCheck
        _uOW = New UnitOfWork
        Dim roles As Object() = New XPCollection(Of RolePermissions)(_uOW,
            CriteriaOperator.Parse("[Permissions.ID] = ? And [Permitted] = True", _permissionToCheck)).
            Where(Function(rp) rp.Role IsNot Nothing).Select(Function(rp) CObj(rp.Role.RoleID)).Distinct().ToArray()
        _view.UserList = New XPCollection(Of Users)(_uOW,
            CriteriaOperator.And(New BinaryOperator(Users.Fields.UserEnabled.PropertyName, True), New InOperator(Users.Fields.RoleID.PropertyName, roles)),
            New SortProperty(Users.Fields.UserFirstName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' True when the user is enabled, holds the permission through their role, and the password is
    ''' theirs.
    ''' </summary>
    Public Function Authenticate(ByVal UserID As Integer, ByVal Password As String) As Boolean
        If String.IsNullOrEmpty(Password) Then Return False
        Using uow As New UnitOfWork
            Dim user As Users = uow.GetObjectByKey(Of Users)(UserID, True)
            If user Is Nothing OrElse Not user.UserEnabled Then Return False
            Dim granted As RolePermissions = uow.FindObject(Of RolePermissions)(
                CriteriaOperator.Parse("[Role.RoleID] = ? And [Permissions.ID] = ?", user.RoleID, _permissionToCheck))
            If granted Is Nothing OrElse Not granted.Permitted Then Return False
            Return LoginPresenter.PasswordMatches(user, Password)
        End Using
    End Function

End Class
