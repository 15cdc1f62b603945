' The accounts view: its collection and a delete check for each record.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IAccount

    Property AccountList As XPCollection(Of Account)
    Function CanDeleteRecord(RecordID As Guid) As Boolean

End Interface
