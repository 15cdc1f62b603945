''' <summary>
''' Birthday view: a date range and user ID go in, a result table comes out, and flyout calls are
''' available.
''' </summary>
Public Interface IClientBirthdays
    Property StartDate() As Date
    Property EndDate() As Date
    ReadOnly Property UserID() As Integer
    WriteOnly Property CLientBirthdaysList() As DataTable
    Sub ShowFlyout()
    Sub InitialiseFlyout()
End Interface
