' Maintenance contracts for appointment statuses, meeting types and holidays. IHoliday carries the
' full grid editing set, while IMeetingType has only a list and a delete check.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IAppointmentStatus
    Property AppointmentStatusList As XPCollection(Of AppointmentStatus)
End Interface

Public Interface IMeetingType
    ''' <summary>
    ''' Meeting types are held as Client objects, not as a type of their own.
    ''' </summary>
    Property MeetingTypeList As XPCollection(Of Client)
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
End Interface

Public Interface IHoliday
    Property HolidayList As XPCollection(Of Holiday)
    Sub AddNew()
    Sub ApplyChanges()
    Sub Cancel()
    Sub DeleteRecord()
    Sub ExcelExport(fileLocation As String)
    Sub PrintGrid()
    Sub ShowRelatedRecords()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Function HasChanges() As Boolean
    Function IsValid() As Boolean
End Interface
