Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the GST codes list (maintenance).
''' </summary>
Public Class GSTCodePresenter

    Private _view As IGSTCode
    Private _uOW As UnitOfWork
    Private _list As XPCollection(Of GSTCode)

    Public Sub New(ByVal view As IGSTCode)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.GSTCodeList = GSTCodeList
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The rows, sorted by GSTCode_, in the presenter's unit of work: edits in the grid stay there until
    ''' Update saves them.
    ''' </summary>
    Public ReadOnly Property GSTCodeList As XPCollection(Of GSTCode)
        Get
            If _list Is Nothing Then _list = New XPCollection(Of GSTCode)(_uOW, Nothing, New SortProperty("GSTCode_", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _list
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Marks the code for deletion; it goes from the database with the next Update.
    ''' </summary>
    Public Sub Delete(ByVal item As GSTCode)
        _uOW.Delete(item)
    End Sub

End Class
