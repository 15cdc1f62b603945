Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The sorted lookup lists that the client presenters hand to their views.
''' </summary>
Friend Module ClientLookupLists

    Friend Function SortedList(Of T)(ByVal session As Session, ByVal sortBy As String, Optional ByVal criteria As CriteriaOperator = Nothing) As XPCollection(Of T)
        Return New XPCollection(Of T)(session, criteria, New SortProperty(sortBy, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    ''' <summary>
    ''' Third-party billers: clients of the third-party entry type, by last name.
    ''' </summary>
    Friend Function ThirdParties(ByVal session As Session) As XPCollection(Of Client)
        Return SortedList(Of Client)(session, "LastName", New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.ThirdParty)))
    End Function

    ''' <summary>
    ''' The clients the user may see: Nothing when the user's role sees all clients, otherwise the
    ''' clients of the user's ClientAccess rows with access to the demographics.
    ''' </summary>
    Friend Function VisibleClients(ByVal session As Session, ByVal userID As Integer) As HashSet(Of Guid)
        Dim user As Users = session.GetObjectByKey(Of Users)(userID)
        If user IsNot Nothing Then
            Dim rp As RolePermissions = session.FindObject(Of RolePermissions)(CriteriaOperator.Parse("[Role.RoleID] = ? And [Permissions.ID] = ?",
                user.RoleID, CInt(PermissionsManager.Permissions.CanSeeAllClients)))
            If rp IsNot Nothing AndAlso rp.Permitted Then Return Nothing
        End If
        Dim allowed As New HashSet(Of Guid)
        For Each ca As ClientAccess In New XPCollection(Of ClientAccess)(session, CriteriaOperator.Parse("[User.UserID] = ? And [Demographics] > 0", userID))
            If ca.Client IsNot Nothing Then allowed.Add(ca.Client.ClientGUID)
        Next
        Return allowed
    End Function

    ''' <summary>
    ''' The secure messaging providers as a lookup table: the provider's value, its name and the
    ''' text shown.
    ''' </summary>
    Friend Function SecureMessagingProviders() As DataTable
        Dim dt As New DataTable("SecureMessagingProvider")
        dt.Columns.Add("ProviderID", GetType(Integer))
        dt.Columns.Add("ProviderName", GetType(String))
        dt.Columns.Add("Description", GetType(String))
        For Each value As ApplicationEnums.SecureMessagingProvider In [Enum].GetValues(GetType(ApplicationEnums.SecureMessagingProvider)).Cast(Of ApplicationEnums.SecureMessagingProvider).Distinct
            Dim name As String = value.ToString
            dt.Rows.Add(CInt(value), name, If(value = ApplicationEnums.SecureMessagingProvider.None, "(None)", name))
        Next
        Return dt
    End Function

End Module
