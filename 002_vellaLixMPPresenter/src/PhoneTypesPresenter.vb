' Declares what the phone types grid view must offer, and a presenter that hands that view the
' phone type list held by its maintenance list base class.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IPhoneTypes
    Inherits IBaseEditor
    Property PhoneTypesList() As XPCollection(Of PhoneType)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Sub DeleteRecord()
    Sub ShowRelatedRecords()
End Interface

''' <summary>
''' The phone types maintenance grid.
''' </summary>
Public Class PhoneTypesPresenter
    Inherits MaintenanceListPresenter(Of PhoneType)

    Private _view As IPhoneTypes

    Public Sub New(ByVal view As IPhoneTypes)
        _view = view
        ' List is inherited from MaintenanceListPresenter, and PhoneTypeList below returns that
        ' same List property.
        _view.PhoneTypesList = List
    End Sub

    Public ReadOnly Property PhoneTypeList() As XPCollection(Of PhoneType)
        Get
            Return List
        End Get
    End Property

End Class
