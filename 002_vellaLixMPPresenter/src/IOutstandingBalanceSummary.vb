' Outstanding balance report: an IReport given visible clients and vwOutstandingBalance rows, both
' write-only.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IOutstandingBalanceSummary
    Inherits IReport

    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)
    WriteOnly Property OutstandingBalance As ICollection(Of vwOutstandingBalance)

End Interface
