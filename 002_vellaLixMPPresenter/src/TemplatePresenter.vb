Imports vellaLix.Data
Imports DevExpress.Xpo

''' <summary>
''' The message templates (SMS and e-mail texts by kind): one default per kind.
''' </summary>
Public Class TemplatePresenter

    Private _view As ITemplates
    Private _uOW As UnitOfWork
    Private _templateList As XPCollection(Of Templates)

    Public Sub New(ByVal view As ITemplates)
        _view = view
        _uOW = New UnitOfWork
        _view.ContactTypeList = New XPCollection(Of ContactTypes)(_uOW)
        _templateList = New XPCollection(Of Templates)(_uOW)
        _view.TemplateList = _templateList
    End Sub

    Public ReadOnly Property TemplateList() As XPCollection(Of Templates)
        Get
            Return _templateList
        End Get
    End Property

    ''' <summary>
    ''' The template shown becomes the only default of its kind.
    ''' </summary>
    Public Sub CheckDefaults()
        Dim current As Templates = _view.Template
        If current Is Nothing Then Return
        For Each t As Templates In _templateList
            If t IsNot current AndAlso t.ContactTypeID = current.ContactTypeID Then t.DefaultTemplate = False
        Next
    End Sub

    Public Sub SaveTemplates()
        _uOW.CommitChanges()
    End Sub

End Class
