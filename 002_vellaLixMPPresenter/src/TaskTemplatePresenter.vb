Imports vellaLix.Data
Imports DevExpress.Xpo

Public Class TaskTemplatePresenter

    Private _view As ITaskTemplate
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As ITaskTemplate)
        _view = view
    End Sub

    ''' <summary>
    ''' Gives the view the task templates in a new unit of work (edits not saved are dropped).
    ''' </summary>
    Public Sub Load()
        _uOW = New UnitOfWork
        _view.TaskTemplateList = New XPCollection(Of TaskTemplate)(_uOW)
    End Sub

    Public Function HasChanges() As Boolean
        Return _uOW IsNot Nothing AndAlso _uOW.TrackingChanges
    End Function

    ''' <summary>
    ''' Deletes the template at once.
    ''' </summary>
    Public Sub Delete(ByVal template As TaskTemplate)
        _view.TaskTemplateList.Remove(template)
        template.Delete()
        _uOW.CommitChanges()
    End Sub

    Public Sub Update()
        For Each template As TaskTemplate In _view.TaskTemplateList
            If template.TaskTemplateGUID = Guid.Empty Then template.TaskTemplateGUID = Guid.NewGuid
        Next
        _uOW.CommitChanges()
    End Sub

End Class
