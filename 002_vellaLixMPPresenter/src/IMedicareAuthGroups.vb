' Auth group view: AuthGroupReportData is written in, alongside the editable MedicareAuthGroup
' collection.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IMedicareAuthGroups

    WriteOnly Property ClaimingAuthGroupList As PelvaRio.Reports.AuthGroupReportData
    Property MPAuthGroupList As XPCollection(Of MedicareAuthGroup)

End Interface
