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

End Module
