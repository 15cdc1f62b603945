' Declares a public class that has no members, state or behavior.
Namespace vellaLix.UI

Public Class SyncSettings

End Class
End Namespace
