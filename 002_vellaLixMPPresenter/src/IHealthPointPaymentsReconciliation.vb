' HealthPoint payments reconciliation: an IReport given a write-only visible-client list.
Imports vellaLix.Data
Imports System.Collections.Generic

Public Interface IHealthPointPaymentsReconciliation
    Inherits IReport

    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)

End Interface
