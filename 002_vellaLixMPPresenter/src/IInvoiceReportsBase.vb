' Shared invoice report contract: write-only visible-client and location lookups that the
' presenter fills.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IInvoiceReportsBase

    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    WriteOnly Property LocationList() As XPCollection(Of Locations)

End Interface
