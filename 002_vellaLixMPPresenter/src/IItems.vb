' Items maintenance view: the editable Items collection plus write-only Account, GSTCode and
' ServiceType lookups.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IItems

    Property ItemsList() As XPCollection(Of Items)
    WriteOnly Property AccountList() As XPCollection(Of Account)
    WriteOnly Property GSTCodeList() As XPCollection(Of GSTCode)
    WriteOnly Property ServiceTypeList() As XPCollection(Of ServiceType)

End Interface
