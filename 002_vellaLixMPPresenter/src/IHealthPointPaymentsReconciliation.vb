Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IHealthPointPaymentsReconciliation

    ReadOnly Property UserID As Integer
    Sub ShowFlyout()
    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)

End Interface
