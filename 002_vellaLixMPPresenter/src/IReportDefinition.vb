Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The custom reports maintenance grid.
''' </summary>
Public Interface IReportDefinition

    Property ReportList() As XPCollection(Of ReportDefinition)

End Interface
