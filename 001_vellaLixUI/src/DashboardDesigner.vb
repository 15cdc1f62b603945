' Declares the DashboardDesigner class with an empty body.
Namespace vellaLix.UI
Public Class DashboardDesigner

End Class
End Namespace
