' Base payment view: a preferred-type flag, the current user, a read-write UOWBPA and
' PaymentComplete taking a result string.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IPaymentView_Base

    ReadOnly Property SetAsPreferredType As Boolean
    Property UOW() As UOWBPA
    Sub PaymentComplete(Result As String)
    ReadOnly Property CurrentUser As Users

End Interface
