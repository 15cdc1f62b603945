Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The MailChimp segment maintenance grid (SegmentView).
''' </summary>
Public Interface ISegment
    Property SegmentList() As XPCollection(Of Segment)
    Sub AddNew()
    Sub ApplyChanges()
    Sub Cancel()
    Sub DeleteRecord()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub ShowRelatedRecords()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Function HasChanges() As Boolean
    Function IsValid() As Boolean
End Interface

''' <summary>
''' The allocation of clients to segments (ClientSegmentView, ClientSMSBroadcast).
''' </summary>
Public Interface IClientSegment
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    WriteOnly Property SegmentList() As XPCollection(Of Segment)
    ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView
End Interface
