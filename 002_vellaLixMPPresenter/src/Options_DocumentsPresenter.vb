''' <summary>
''' Presenter of the Documents options page. The page reads and writes its settings itself
''' (MPSettings); the presenter holds the page for the Options window.
''' </summary>
Public Class Options_DocumentsPresenter

    Private _view As IOptions_Documents

    Public Sub New(ByVal view As IOptions_Documents)
        _view = view
    End Sub

End Class
