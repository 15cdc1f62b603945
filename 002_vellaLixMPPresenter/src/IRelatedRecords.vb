' Contract for a view that lists the records linked to one record of a maintenance table, as a
' DataTable or an XPO collection.
Imports vellaLix.Data

Public Interface IRelatedRecords
    Property RecordID() As Guid
    Property TableToProcess() As ApplicationEnums.MaintenanceTables
    Property RelatedRecords() As DataTable
    Property RelatedRecordsXPO() As DevExpress.Xpo.XPCollection
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
End Interface
