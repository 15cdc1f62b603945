' NDIS report view: a date range, plus an NDIS data table and third-party client lookup that are
' written in.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface INDISReport

    Property StartDate() As DateTime
    Property EndDate() As DateTime
    WriteOnly Property NDISData As DataTable
    WriteOnly Property ThirdPartyList As XPCollection(Of Client)

End Interface
