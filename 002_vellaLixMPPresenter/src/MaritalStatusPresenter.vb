' Links the marital statuses maintenance screen to its data: the constructor hands the view the
' List of the MaintenanceListPresenter base, and MaritalStatusList returns that same collection,
' so the view and the presenter work on one list.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IMaritalStatus
    Property MaritalStatusList() As XPCollection(Of MaritalStatus)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub Export(ByVal fileLocation As String)
    Sub PrintGrid()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Sub DeleteRecord()
    Function HasChanges() As Boolean
    Sub ShowRelatedRecords()
End Interface

''' <summary>
''' The marital statuses maintenance grid.
''' </summary>
Public Class MaritalStatusPresenter
    Inherits MaintenanceListPresenter(Of MaritalStatus)

    Private _view As IMaritalStatus

    Public Sub New(ByVal view As IMaritalStatus)
        _view = view
        ' This is done in the constructor, so the view holds the list as soon as the presenter
        ' exists.
        _view.MaritalStatusList = List
    End Sub

    Public ReadOnly Property MaritalStatusList() As XPCollection(Of MaritalStatus)
        Get
            Return List
        End Get
    End Property

End Class
