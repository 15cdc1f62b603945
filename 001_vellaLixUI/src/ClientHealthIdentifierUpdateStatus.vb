Namespace vellaLix.UI
''' <summary>
''' Health Identifier update status that are used during matching process;
''' </summary>
''' <remarks></remarks>
Public Enum ClientHealthIdentifierUpdateStatus
    ''' <summary>
    ''' Values are explicit and not in declaration order: NewHealthIdentifier is 0 and Unchanged is
    ''' 2.
    ''' </summary>
    Unchanged = 2
    NewHealthIdentifier = 0
    NewHealthIdentifierDupliate = 1
    NoHealthIdentifier = 3
    DiscardedMatchingCriteria = 4
    DiscardedNotVerified = 5
    Removed = 6
End Enum
End Namespace
