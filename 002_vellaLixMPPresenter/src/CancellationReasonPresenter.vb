' Gives the cancellation reasons view the inherited maintenance list, so grid edits collect in the
' base class's unit of work until Update commits them.
Imports vellaLix.Data
Imports DevExpress.Xpo

''' <summary>
''' Of these members, this presenter uses only CancelReasonList.
''' </summary>
Public Interface ICancellationReason
    Property CancelReasonList() As XPCollection(Of CancellationReason)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Sub DeleteRecord()
    Function HasChanges() As Boolean
    Sub ShowRelatedRecords()
End Interface

''' <summary>
''' The appointment cancellation reasons maintenance grid.
''' </summary>
Public Class CancellationReasonPresenter
    Inherits MaintenanceListPresenter(Of CancellationReason)

    Private _view As ICancellationReason

    Public Sub New(ByVal view As ICancellationReason)
        _view = view
        ' The view and the CancelReasonList property share this single List instance, so both
        ' expose the same rows.
        _view.CancelReasonList = List
    End Sub

    Public ReadOnly Property CancelReasonList() As XPCollection(Of CancellationReason)
        Get
            Return List
        End Get
    End Property

End Class
