' HealthPoint claims reconciliation view, given only a write-only visible-client list.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IHealthPointClaimsReconciliation

    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)

End Interface
