''' <summary>
''' Carries patient card and name changes, exposed by ClaimResult as patientUpdates.
''' </summary>
Public Class patientupdates
    Public Property medicare As medicareCard
    Public Property name As name
End Class
