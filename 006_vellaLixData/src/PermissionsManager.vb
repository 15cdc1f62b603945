Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Imports System.Collections.Generic
Imports System.Linq

Namespace vellaLix.Data
    ''' <summary>
    ''' Answers what the logged-in user (CurrentUser) may do. A permission is granted when the
    ''' user's role (Users.RoleID) has a RolePermissions row for it with Permitted set; access to
    ''' a client's records comes from the user's ClientAccess rows.
    ''' </summary>
    Public Class PermissionsManager
        Public Enum PrivilegeEnum
            ModifySharedClientDetailsLayout = 5006
            GenerateClientSLK = 5007
            GenerateClienntID = 5009
        End Enum

        Public Enum Permissions
            CanSeeAllClients = 1001
        End Enum

        Public Enum Permission
            EditOtherAppointments = 1010
            AccessAuditLogs = 5011
            ImportMedicarePDF = 5012
        End Enum

        Private Shared _currentUser As Users
        Private Shared _clientAccess As Dictionary(Of Guid, ClientAccess)

        ''' <summary>
        ''' The logged-in user. Setting it forgets the client access list read for the previous
        ''' user.
        ''' </summary>
        Public Shared Property CurrentUser As Users
            Get
                Return _currentUser
            End Get
            Set(value As Users)
                _currentUser = value
                _clientAccess = Nothing
            End Set
        End Property

        ''' <summary>
        ''' True when the current user's role permits the permission with this id. With no user
        ''' logged in nothing is permitted.
        ''' </summary>
        Public Shared Function HasPermission(ByVal permissionID As Integer) As Boolean
            If _currentUser Is Nothing Then Return False
            Using uow As New UOWBPA(XpoDefault.DataLayer)
                Dim rp As RolePermissions = uow.FindObject(Of RolePermissions)(
                    CriteriaOperator.Parse("[Role.RoleID] = ? And [Permissions.ID] = ?", _currentUser.RoleID, permissionID))
                Return rp IsNot Nothing AndAlso rp.Permitted
            End Using
        End Function

        ''' <summary>
        ''' The maintenance screens' check: permission 4000 (edit lookup lists).
        ''' </summary>
        Public Shared Function HasPermission4000() As Boolean
            Return HasPermission(4000)
        End Function

        ''' <summary>
        ''' Reads the current user's ClientAccess rows, keyed by client.
        ''' </summary>
        Public Shared Sub LoadClientAccessListForUser()
            _clientAccess = New Dictionary(Of Guid, ClientAccess)
            If _currentUser Is Nothing Then Return
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            For Each ca As ClientAccess In New XPCollection(Of ClientAccess)(uow, CriteriaOperator.Parse("[User.UserID] = ?", _currentUser.UserID))
                If ca.Client IsNot Nothing Then _clientAccess(ca.Client.ClientGUID) = ca
            Next
        End Sub

        Private Shared Function AccessFor(ByVal clientGUID As Guid) As ClientAccess
            If _clientAccess Is Nothing Then LoadClientAccessListForUser()
            Dim ca As ClientAccess = Nothing
            _clientAccess.TryGetValue(clientGUID, ca)
            Return ca
        End Function

        ''' <summary>
        ''' The user may open the client: the user sees all clients, or has a ClientAccess row for
        ''' the client with demographics access.
        ''' </summary>
        Public Shared Function CanAccessClient(ByVal clientGUID As Guid) As Boolean
            If _currentUser Is Nothing Then Return False
            If HasPermission(Permissions.CanSeeAllClients) Then Return True
            Dim ca As ClientAccess = AccessFor(clientGUID)
            Return ca IsNot Nothing AndAlso ca.Demographics > 0
        End Function

        Public Shared Function CanAccessClientHistoryDetails(ByVal client As Client) As Boolean
            If client Is Nothing OrElse _currentUser Is Nothing Then Return False
            If HasPermission(Permissions.CanSeeAllClients) Then Return True
            Dim ca As ClientAccess = AccessFor(client.ClientGUID)
            Return ca IsNot Nothing AndAlso ca.History > 0
        End Function

        Public Shared Function CanAccessClientConsultationDetails(ByVal client As Client) As Boolean
            If client Is Nothing OrElse _currentUser Is Nothing Then Return False
            If HasPermission(Permissions.CanSeeAllClients) Then Return True
            Dim ca As ClientAccess = AccessFor(client.ClientGUID)
            Return ca IsNot Nothing AndAlso ca.Consultations > 0
        End Function

        ''' <summary>
        ''' The clients the current user may see (see UserVisibleClientList.GetList for the
        ''' arguments).
        ''' </summary>
        Public Shared Function ClientList(ByVal includeArchived As Boolean, ByVal includeClaimants As Boolean, ByVal includeThirdParty As Boolean,
                                          ByVal includeAllUsersClients As Boolean, ByVal redFlagOnly As Boolean) As ICollection(Of UserVisibleClientList)
            Return UserVisibleClientList.GetList(includeArchived, includeClaimants, includeThirdParty, includeAllUsersClients, redFlagOnly, -1)
        End Function
    End Class
End Namespace
