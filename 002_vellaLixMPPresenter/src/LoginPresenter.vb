Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter for the logon screen: offers the enabled users and checks a password the way the
''' program stores it (PasswordUpdateForm and SoloUsername keep Config.Encrypt(password, True) in
''' Users.UserPassword). The stored value is compared in its encrypted form; nothing is decrypted.
''' </summary>
Public Class LoginPresenter

    Private _view As ILogin
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As ILogin)
        _view = view
        _uOW = New UnitOfWork
        _view.UserList = New XPCollection(Of Users)(_uOW,
            New BinaryOperator(Users.Fields.UserEnabled.PropertyName, True),
            New SortProperty(Users.Fields.UserFirstName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' True when Password is the user's stored password. The row is read again from the database,
    ''' so a password changed since the user list was loaded is the one checked. A user who must
    ''' change the password at login is asked for a new one through the view once the check passes.
    ''' </summary>
    Public Function Authenticate(ByVal User As Users, ByVal Password As String) As Boolean
        _view.Authenticated = False
        If User Is Nothing OrElse String.IsNullOrEmpty(Password) Then Return False

        Using uow As New UnitOfWork
            Dim stored As Users = uow.GetObjectByKey(Of Users)(User.UserID, True)
            If Not PasswordMatches(stored, Password) Then Return False

            _view.Authenticated = True
            If stored.MustChangePasswordAtLogin Then
                _view.ResetPassword(ILogin.ResetType.MustChangeAtLogin, User)
            End If
        End Using
        Return True
    End Function

    ''' <summary>
    ''' The password check shared with the administrator authorisation dialog: the password, stored
    ''' as PasswordUpdateForm stores it, equals the user's stored password.
    ''' </summary>
    Friend Shared Function PasswordMatches(ByVal user As Users, ByVal password As String) As Boolean
        If user Is Nothing OrElse String.IsNullOrEmpty(user.UserPassword) OrElse String.IsNullOrEmpty(password) Then Return False
        Return String.Equals(Config.Encrypt(password, True), user.UserPassword, StringComparison.Ordinal)
    End Function

End Class
