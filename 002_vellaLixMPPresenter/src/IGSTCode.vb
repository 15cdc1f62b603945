' GST code maintenance view exposing the GSTCode collection it shows.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IGSTCode

    Property GSTCodeList() As XPCollection(Of GSTCode)

End Interface
