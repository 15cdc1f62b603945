Imports vellaLix.Data
Imports DevExpress.Xpo

Public Class SnippetCategoryPresenter

    Private _view As ISnippetCategory

    Private _uOW As UnitOfWork 'Have presenter manage UOW object because it is bound to the UI, which requires the MAIN UOW. THe if the MAIN UOW is destroyed, the UI bound to it will throw an error.
    Public Sub New(ByVal view As ISnippetCategory)
        _view = view
        Init()
    End Sub

    ''' <summary>
    ''' Replacing the unit of work does not rebind the view's collection. That collection stays
    ''' attached to the session it was built with.
    ''' </summary>
    Public Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
        Set(ByVal value As UnitOfWork)
            _uOW = value
        End Set
    End Property

    Private _SnippetCategoryList As XPCollection(Of vellaLix.Data.SnippetCategory)
    Public Property SnippetCategoryList() As XPCollection(Of vellaLix.Data.SnippetCategory)
        Get
            Return _SnippetCategoryList
        End Get
        Set(ByVal value As XPCollection(Of vellaLix.Data.SnippetCategory))
            _SnippetCategoryList = value
        End Set
    End Property
    ''' <summary>
    ''' Init creates the unit of work that both the bound collection and Update use. Update
    ''' therefore commits every pending edit made through the list.
    ''' </summary>
    Private Sub Init()
        uOW = New UnitOfWork
        _view.SnippetCategoryList = New XPCollection(Of SnippetCategory)(uOW)
    End Sub

    Public Sub Update()
        uOW.CommitChanges()
    End Sub

End Class
