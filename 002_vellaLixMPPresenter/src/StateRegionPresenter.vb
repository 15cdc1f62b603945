' The states and regions grid works on the List kept by MaintenanceListPresenter, the base class.
' The constructor hands that same collection to the view, so the grid and StateRegionList always
' show one set of rows.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IStateRegion
    Property StateRegionList() As XPCollection(Of StateRegion)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    ''' <summary>
    ''' CanDeleteRecord is given the record's integer id, and its answer decides whether
    ''' DeleteRecord may go ahead.
    ''' </summary>
    Function CanDeleteRecord(ByVal RecordID As Integer) As Boolean
    Sub DeleteRecord()
    Sub ShowRelatedRecords()
End Interface

''' <summary>
''' The states and regions maintenance grid.
''' </summary>
Public Class StateRegionPresenter
    Inherits MaintenanceListPresenter(Of StateRegion)

    Private _view As IStateRegion

    Public Sub New(ByVal view As IStateRegion)
        _view = view
        _view.StateRegionList = List
    End Sub

    Public ReadOnly Property StateRegionList() As XPCollection(Of StateRegion)
        Get
            Return List
        End Get
    End Property

End Class
