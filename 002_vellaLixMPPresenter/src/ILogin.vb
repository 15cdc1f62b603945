Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The logon screen (LoginForm) as LoginPresenter sees it.
''' </summary>
Public Interface ILogin

    ''' <summary>
    ''' Why a user's password is being replaced.
    ''' </summary>
    Enum ResetType
        UserRequested = 0
        MustChangeAtLogin = 1
        AdministratorReset = 2
    End Enum

    Property UserList() As XPCollection(Of Users)
    Property UserSelected() As Users
    Property Password() As String
    Property Authenticated() As Boolean
    ReadOnly Property SecurityKey() As String

    Function AuthenticateMe(ByVal User As Users, ByVal Password As String) As Boolean
    Sub ResetPassword(ByVal _ResetType As ResetType, ByVal User As Users, Optional ByVal _strPassword As String = "")

End Interface
