' Declares an empty class in the UI namespace, holding no members.
Namespace vellaLix.UI
Public Class AppointmentStatuses

End Class
End Namespace
