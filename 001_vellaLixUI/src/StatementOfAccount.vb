' Declares a public class in the vellaLix.UI namespace that has no members.
Imports MPData.Data

Namespace vellaLix.UI
Public Class StatementOfAccount

End Class
End Namespace
