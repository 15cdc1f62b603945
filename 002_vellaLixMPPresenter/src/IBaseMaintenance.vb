Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The Data Maintenance form (BaseMaintenance) as the list views hosted in it see it: they ask it
''' to show the records linked to a row, before a delete or on the Related Records button.
''' </summary>
Public Interface IBaseMaintenance
    Property ShowAutoFilterRow As Boolean
    Sub ResetLayout()
    Sub ShowDeletionRelatedRecords(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal RecordID As Guid, ByVal RecordName As String, Optional ByVal SecondTableToDelete As Boolean = False)
    Sub ShowDeletionRelatedRecords(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal RecordID As Integer, ByVal RecordName As String, Optional ByVal SecondTableToDelete As Boolean = False)
    Sub ShowRelatedRecords(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal RecordID As Guid, ByVal RecordName As String, Optional ByVal SecondTableToCheck As Boolean = False)
    Sub ShowRelatedRecords(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal IntRecordID As Integer, ByVal RecordName As String, Optional ByVal SecondTableToCheck As Boolean = False)
End Interface

''' <summary>
''' An editor that can tell whether it holds edits not yet saved.
''' </summary>
Public Interface IBaseEditor
    Function HasChanges() As Boolean
End Interface

''' <summary>
''' A maintenance list whose grid BaseMaintenance saves and restores the layout of.
''' </summary>
Public Interface IMaintenanceControlGrid
    ReadOnly Property MaintenanceGrid As GridView
End Interface
