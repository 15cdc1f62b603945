' Loads every snippet category and snippet into one unit of work for the view's grids. Update
' gives new snippets a key, then commits all edits together.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Class SnippetsPresenter

    Private _view As ISnippets
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As ISnippets)
        _view = view
        _uOW = New UnitOfWork
        _view.SnippetCategoryList = New XPCollection(Of SnippetCategory)(_uOW)
        _view.SnippetsList = New XPCollection(Of Snippets)(_uOW)
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Public Sub Update()
        ' Any row still holding the empty GUID gets a fresh one before the commit writes it.
        For Each snippet As Snippets In _view.SnippetsList
            If snippet.SnippetGUID = Guid.Empty Then snippet.SnippetGUID = Guid.NewGuid
        Next
        _uOW.CommitChanges()
    End Sub

End Class
