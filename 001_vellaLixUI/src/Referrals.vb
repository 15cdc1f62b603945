' Declares a public class Referrals with no members or behavior.
Namespace vellaLix.UI
Public Class Referrals

End Class
End Namespace
