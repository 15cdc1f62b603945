' EFT daily reconciliation view: a write-only EFT data table and a write-only visible-client list.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IEFTDailyReconciliation

    WriteOnly Property EFTData As DataTable
    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)

End Interface
