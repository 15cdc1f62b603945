' Medicare auth group maintenance view exposing its MedicareAuthGroup collection.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IMedicareAuthGroup

    Property MedicareAuthGroupList() As XPCollection(Of MedicareAuthGroup)

End Interface
