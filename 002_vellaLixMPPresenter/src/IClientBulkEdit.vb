' Bulk client editing contract: a client collection, a date range, a write-only health fund
' lookup, a GetData call and a per-GUID delete check.
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Interface IClientBulkEdit
    Property ClientList() As XPCollection(Of Client)
    Property FromDate() As Date
    Property ToDate() As Date
    WriteOnly Property HealthFundList() As XPCollection(Of HealthFund)
    Sub GetData()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
End Interface
