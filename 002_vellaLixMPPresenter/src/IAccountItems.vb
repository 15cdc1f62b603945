' The account items view, which only receives its XPDataView rows.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IAccountItems

    WriteOnly Property AccountItemsList As XPDataView

End Interface
