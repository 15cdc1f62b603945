''' <summary>
''' Presenter of the Options window. The pages are presented by their own presenters; this one
''' answers for the window as a whole.
''' </summary>
Public Class OptionsPresenter

    Private _view As IOptions

    Public Sub New(ByVal view As IOptions)
        _view = view
    End Sub

End Class
