Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The calendar administration dialog: the users, and the calendars one of them can see.
''' </summary>
Public Interface IOptions_CalendarManagement

    Property UserList() As XPCollection(Of Users)
    Property CalendarList() As XPCollection(Of CalendarVisibility)
    ReadOnly Property UserID() As Integer

End Interface
