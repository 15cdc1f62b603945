Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the DVA allied health items list (maintenance), as the last DVA fee import left it.
''' </summary>
Public Class DVAPresenter

    Private _view As IDVA
    Private _uOW As UnitOfWork
    Private _list As XPCollection(Of DVAAlliedHealthItems)

    Public Sub New(ByVal view As IDVA)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.DVAList = DVAList
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The rows, sorted by ItemNum, in the presenter's unit of work: edits in the grid stay there until
    ''' Update saves them.
    ''' </summary>
    Public ReadOnly Property DVAList As XPCollection(Of DVAAlliedHealthItems)
        Get
            If _list Is Nothing Then _list = New XPCollection(Of DVAAlliedHealthItems)(_uOW, Nothing, New SortProperty("ItemNum", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _list
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
