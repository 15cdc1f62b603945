Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Imports System.Collections.Generic
Imports System.Linq

Namespace vellaLix.Data
    ''' <summary>
    ''' Keeps ClientAccess rows (one per user and client) in line with the users' roles. A role
    ''' that may see all clients gets full access to demographics, history, consultations and
    ''' documents of every client; other roles get full access only to the clients whose
    ''' practitioner the user is, and none to the rest. Rows marked ManualUpdate can be left alone.
    ''' </summary>
    Public Class ClientAccessHelper
        Public Class ClientAccessResults
            Public Property UserID As Integer
            Public Property UserName As String
            Public Property Quantity As Integer
        End Class

        Public Class ClientAccessDetailedResults
            Public Property UserID As Integer
            Public Property UserName As String
            Public Property Demographics As Integer
            Public Property History As Integer
            Public Property Consultations As Integer
            Public Property Documents As Integer
        End Class

        Private Shared Function RoleSeesAllClients(ByVal uow As Session, ByVal roleID As Integer) As Boolean
            Dim rp As RolePermissions = uow.FindObject(Of RolePermissions)(
                CriteriaOperator.Parse("[Role.RoleID] = ? And [Permissions.ID] = ?", roleID, CInt(PermissionsManager.Permissions.CanSeeAllClients)))
            Return rp IsNot Nothing AndAlso rp.Permitted
        End Function

        Private Shared Function DefaultLevel(ByVal seesAll As Boolean, ByVal user As Users, ByVal client As Client) As Integer
            If seesAll OrElse (client IsNot Nothing AndAlso client.ClientPractitionerID = user.UserID) Then Return ClientAccess.SecurityLevels.FullAccess
            Return ClientAccess.SecurityLevels.NoAccess
        End Function

        ''' <summary>
        ''' Sets the default access of one user (for roleID) on every client, or of one
        ''' ClientAccess row when perm is given. With preview set nothing is saved; the result
        ''' lists, per user, how many rows get each area changed.
        ''' </summary>
        Public Function SetDefaultClientAccessPermissions(ByVal roleID As Integer, ByVal preview As Boolean, ByVal excludeManualUpdates As Boolean,
                                                          ByVal user As Users, ByVal perm As ClientAccess) As List(Of ClientAccessDetailedResults)
            Dim uow As Session = If(perm IsNot Nothing, perm.Session, If(user IsNot Nothing, user.Session, New UOWBPA(XpoDefault.DataLayer)))
            Dim rows As IEnumerable(Of ClientAccess)
            If perm IsNot Nothing Then
                user = perm.User
                rows = New ClientAccess() {perm}
            Else
                rows = New XPCollection(Of ClientAccess)(uow, CriteriaOperator.Parse("[User.UserID] = ?", user.UserID))
            End If
            Dim result As New ClientAccessDetailedResults With {.UserID = user.UserID, .UserName = user.UserFirstLastName}
            Dim seesAll As Boolean = RoleSeesAllClients(uow, roleID)
            For Each ca As ClientAccess In rows.ToList()
                If excludeManualUpdates AndAlso ca.ManualUpdate Then Continue For
                Dim level As Integer = DefaultLevel(seesAll, user, ca.Client)
                If ca.Demographics <> level Then result.Demographics += 1
                If ca.History <> level Then result.History += 1
                If ca.Consultations <> level Then result.Consultations += 1
                If ca.Documents <> level Then result.Documents += 1
                If Not preview Then
                    ca.Demographics = level : ca.History = level : ca.Consultations = level : ca.Documents = level
                    ca.ManualUpdate = False
                    ca.Save()
                End If
            Next
            If Not preview AndAlso perm Is Nothing AndAlso TypeOf uow Is UnitOfWork Then CType(uow, UnitOfWork).CommitChanges()
            Return New List(Of ClientAccessDetailedResults) From {result}
        End Function

        ''' <summary>
        ''' SetDefaultClientAccessPermissions for every user, or only the users of roleID.
        ''' </summary>
        Public Function ResetAllDefaultClientAccessPermissions(ByVal preview As Boolean, ByVal excludeManualUpdates As Boolean, ByVal roleID As Integer?) As List(Of ClientAccessDetailedResults)
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Dim results As New List(Of ClientAccessDetailedResults)
            Dim users As New XPCollection(Of Users)(uow, If(roleID.HasValue, CriteriaOperator.Parse("[RoleID] = ?", roleID.Value), Nothing))
            For Each u As Users In users
                results.AddRange(SetDefaultClientAccessPermissions(u.RoleID, preview, excludeManualUpdates, u, Nothing))
            Next
            Return results
        End Function

        ''' <summary>
        ''' Adds the ClientAccess rows missing for any user and client, with the user's default
        ''' access, and tells how many were added per user.
        ''' </summary>
        Public Function LoadMissingClientAccessRecords() As List(Of ClientAccessResults)
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Dim results As New List(Of ClientAccessResults)
            Dim clients As List(Of Client) = New XPCollection(Of Client)(uow).ToList()
            For Each u As Users In New XPCollection(Of Users)(uow)
                Dim have As New HashSet(Of Guid)(New XPCollection(Of ClientAccess)(uow, CriteriaOperator.Parse("[User.UserID] = ?", u.UserID)).Where(Function(ca) ca.Client IsNot Nothing).Select(Function(ca) ca.Client.ClientGUID))
                Dim seesAll As Boolean = RoleSeesAllClients(uow, u.RoleID)
                Dim added As Integer = 0
                For Each c As Client In clients
                    If have.Contains(c.ClientGUID) Then Continue For
                    Dim level As Integer = DefaultLevel(seesAll, u, c)
                    Dim ca As New ClientAccess(uow) With {.Client = c, .User = u, .PrimaryPractitioner = (c.ClientPractitionerID = u.UserID),
                        .Demographics = level, .History = level, .Consultations = level, .Documents = level}
                    ca.Save()
                    added += 1
                Next
                results.Add(New ClientAccessResults With {.UserID = u.UserID, .UserName = u.UserFirstLastName, .Quantity = added})
            Next
            uow.CommitChanges()
            Return results
        End Function
    End Class
End Namespace
