Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IPostcodePresenter
    Property PostcodeList() As XPCollection(Of Postcode)
    Property StateList() As XPCollection(Of StateRegion)
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
End Interface

''' <summary>
''' The postcodes maintenance grid. The states offered in its State column come from the same unit
''' of work, so a state picked for a postcode is saved with it.
''' </summary>
Public Class PostcodesPresenter
    Inherits MaintenanceListPresenter(Of Postcode)

    Private _view As IPostcodePresenter
    Private _StateList As XPCollection(Of StateRegion)

    Public Sub New(ByVal view As IPostcodePresenter)
        _view = view
        _StateList = New XPCollection(Of StateRegion)(uOW)
        _view.StateList = _StateList
        _view.PostcodeList = List
    End Sub

    Public ReadOnly Property PostcodeList() As XPCollection(Of Postcode)
        Get
            Return List
        End Get
    End Property

    Public ReadOnly Property StateList() As XPCollection(Of StateRegion)
        Get
            Return _StateList
        End Get
    End Property

End Class
