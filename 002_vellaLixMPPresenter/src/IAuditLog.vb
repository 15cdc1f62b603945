Imports DevExpress.Xpo

''' <summary>
''' The audit log screen: the date range (yyyy-MM-dd, the end exclusive) and the rows found.
''' </summary>
Public Interface IAuditLog

    Property FromDate() As String
    Property ToDate() As String
    WriteOnly Property AuditLogList() As XPDataView

End Interface
