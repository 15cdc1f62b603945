Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Collections.Generic

Namespace vellaLix.Data
    ''' <summary>
    ''' Client lists for pickers: the third parties that invoices can be billed to, and the
    ''' clients the current user may see.
    ''' </summary>
    Public Class vwClientList
        ''' <summary>
        ''' The third-party clients (entry type ThirdParty), sorted by name, in the given session.
        ''' </summary>
        Public Shared Function GetThirdPartyList(ByVal session As Session) As XPCollection(Of Client)
            Return New XPCollection(Of Client)(session, New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.ThirdParty)),
                                               New SortProperty("LastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        End Function

        ''' <summary>
        ''' See UserVisibleClientList.GetList.
        ''' </summary>
        Public Shared Function GetUserVisibleClientList(ByVal includeArchived As Boolean, ByVal includeClaimants As Boolean, ByVal includeThirdParty As Boolean,
                                                        ByVal includeAllUsersClients As Boolean, ByVal redFlagOnly As Boolean, ByVal practitionerID As Integer) As ICollection(Of UserVisibleClientList)
            Return UserVisibleClientList.GetList(includeArchived, includeClaimants, includeThirdParty, includeAllUsersClients, redFlagOnly, practitionerID)
        End Function
    End Class
End Namespace
