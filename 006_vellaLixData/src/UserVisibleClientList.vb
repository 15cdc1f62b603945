Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Imports System.Collections.Generic
Imports System.Linq

Namespace vellaLix.Data
    ''' <summary>
    ''' One row of a client list as the current user may see it: the client's key, name, entry
    ''' type and red flag. Built from Client rows filtered by the user's ClientAccess.
    ''' </summary>
    <NonPersistent()>
    Public Class UserVisibleClientList
        Public Property ClientGUID As Guid
        Public Property ClientFirstLastName As String
        Public Property ClientLastFirstName As String
        Public Property ClientEntryTypeID As Integer
        Public Property ClientPractitionerID As Integer
        Public Property DateOfBirth As DateTime
        Public Property RedFlag As Boolean
        Public Property RedFlagNotes As String

        ''' <summary>
        ''' The clients visible to the current user. Current and WorkCover clients always; archived
        ''' clients, claimants and third parties when asked for. Unless includeAllUsersClients is set (or
        ''' the user may see all clients) only clients with a ClientAccess row for the user with
        ''' demographics access are listed; redFlagOnly keeps red-flagged clients; a
        ''' practitionerID other than -1 keeps that practitioner's clients.
        ''' </summary>
        Public Shared Function GetList(ByVal includeArchived As Boolean, ByVal includeClaimants As Boolean, ByVal includeThirdParty As Boolean,
                                       ByVal includeAllUsersClients As Boolean, ByVal redFlagOnly As Boolean, ByVal practitionerID As Integer) As ICollection(Of UserVisibleClientList)
            Dim types As New List(Of Object) From {CInt(CEntryType.CurrentClient), CInt(CEntryType.WorkCover)}
            If includeArchived Then types.Add(CInt(CEntryType.Archived))
            If includeClaimants Then types.Add(CInt(CEntryType.Claimant))
            If includeThirdParty Then types.Add(CInt(CEntryType.ThirdParty))
            Dim criteria As CriteriaOperator = New InOperator("ClientEntryTypeID", types)
            If redFlagOnly Then criteria = CriteriaOperator.And(criteria, New BinaryOperator("RedFlag", True))
            If practitionerID <> -1 Then criteria = CriteriaOperator.And(criteria, New BinaryOperator("ClientPractitionerID", practitionerID))

            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Dim clients As IEnumerable(Of Client) = New XPCollection(Of Client)(uow, criteria)
            Dim user As Users = PermissionsManager.CurrentUser
            If Not includeAllUsersClients AndAlso Not PermissionsManager.HasPermission(PermissionsManager.Permissions.CanSeeAllClients) Then
                Dim allowed As New HashSet(Of Guid)
                If user IsNot Nothing Then
                    For Each ca As ClientAccess In New XPCollection(Of ClientAccess)(uow, CriteriaOperator.Parse("[User.UserID] = ? And [Demographics] > 0", user.UserID))
                        If ca.Client IsNot Nothing Then allowed.Add(ca.Client.ClientGUID)
                    Next
                End If
                clients = clients.Where(Function(c) allowed.Contains(c.ClientGUID))
            End If
            Return clients.OrderBy(Function(c) c.LastName).ThenBy(Function(c) c.FirstName).Select(
                Function(c) New UserVisibleClientList With {
                    .ClientGUID = c.ClientGUID, .ClientFirstLastName = c.ClientFirstLastName, .ClientLastFirstName = c.ClientLastFirstName,
                    .ClientEntryTypeID = c.ClientEntryTypeID, .ClientPractitionerID = c.ClientPractitionerID, .DateOfBirth = c.DateOfBirth,
                    .RedFlag = c.RedFlag, .RedFlagNotes = c.RedFlagNote}).ToList()
        End Function
    End Class
End Namespace
