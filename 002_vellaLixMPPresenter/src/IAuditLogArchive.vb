Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The archived audit log of one client (or of all clients): date range, client and the rows found.
''' </summary>
Public Interface IAuditLogArchive

    Property FromDate() As String
    Property ToDate() As String
    Property ClientGUID() As Guid
    ReadOnly Property AllRecords() As Boolean
    WriteOnly Property AuditLogList() As DataTable
    WriteOnly Property UserList() As XPCollection(Of Users)
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)

End Interface
