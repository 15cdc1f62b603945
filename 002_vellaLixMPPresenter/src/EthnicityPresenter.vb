' Connects the ethnicities grid to the shared maintenance-list logic. The constructor gives the
' inherited List collection to the view, and EthnicityList returns that same collection, so the
' view and the presenter work on one set of objects.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IEthnicity
    Property EthnicityList() As XPCollection(Of Ethnicity)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Sub DeleteRecord()
End Interface

''' <summary>
''' The ethnicities maintenance grid.
''' </summary>
Public Class EthnicityPresenter
    Inherits MaintenanceListPresenter(Of Ethnicity)

    Private _view As IEthnicity

    Public Sub New(ByVal view As IEthnicity)
        _view = view
        _view.EthnicityList = List
    End Sub

    Public ReadOnly Property EthnicityList() As XPCollection(Of Ethnicity)
        Get
            Return List
        End Get
    End Property

End Class
