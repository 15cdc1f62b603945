' Wires an occupations maintenance view to the inherited maintenance list: the constructor gives
' the view the base class's List, and OccupationsList returns it. IOccupationsPresenter declares
' the operations such a view offers, from adding and applying changes to export, printing and
' deletion checks.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IOccupationsPresenter
    Property OccupationsList() As XPCollection(Of Occupations)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Sub DeleteRecord()
    Function HasChanges() As Boolean
    Sub ShowRelatedRecords()
End Interface

''' <summary>
''' The occupations maintenance grid.
''' </summary>
Public Class OccupationsPresenter
    Inherits MaintenanceListPresenter(Of Occupations)

    Private _view As IOccupationsPresenter

    Public Sub New(ByVal view As IOccupationsPresenter)
        _view = view
        _view.OccupationsList = List
    End Sub

    Public ReadOnly Property OccupationsList() As XPCollection(Of Occupations)
        Get
            Return List
        End Get
    End Property

End Class
