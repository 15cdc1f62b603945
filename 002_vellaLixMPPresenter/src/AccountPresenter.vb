Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the accounts list (maintenance): the accounts items and expenses are posted to.
''' </summary>
Public Class AccountPresenter

    Private _view As IAccount
    Private _uOW As UnitOfWork
    Private _list As XPCollection(Of Account)

    Public Sub New(ByVal view As IAccount)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.AccountList = AccountList
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The rows, sorted by AccountCode, in the presenter's unit of work: edits in the grid stay there until
    ''' Update saves them.
    ''' </summary>
    Public ReadOnly Property AccountList As XPCollection(Of Account)
        Get
            If _list Is Nothing Then _list = New XPCollection(Of Account)(_uOW, Nothing, New SortProperty("AccountCode", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _list
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
