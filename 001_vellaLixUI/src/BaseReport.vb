' Declares an empty public report class in the vellaLix.UI namespace.
Namespace vellaLix.UI

    Public Class BaseReport

    End Class

End Namespace
