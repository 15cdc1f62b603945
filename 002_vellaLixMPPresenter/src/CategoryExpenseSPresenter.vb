Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the expense categories list (maintenance).
''' </summary>
Public Class CategoryExpenseSPresenter

    Private _view As ICategoryExpenses
    Private _uOW As UnitOfWork
    Private _list As XPCollection(Of CategoryExpenses)

    Public Sub New(ByVal view As ICategoryExpenses)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.CategoryExpensesList = CategoryExpensesList
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The rows, sorted by CategoryExpense, in the presenter's unit of work: edits in the grid stay there until
    ''' Update saves them.
    ''' </summary>
    Public ReadOnly Property CategoryExpensesList As XPCollection(Of CategoryExpenses)
        Get
            If _list Is Nothing Then _list = New XPCollection(Of CategoryExpenses)(_uOW, Nothing, New SortProperty("CategoryExpense", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _list
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
