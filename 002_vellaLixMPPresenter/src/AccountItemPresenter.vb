Imports vellaLix.Data

''' <summary>
''' Presenter for the list of items with the account each is posted to (vwAccountItems).
''' </summary>
Public Class AccountItemPresenter

    Private _view As IAccountItems

    Public Sub New(ByVal view As IAccountItems)
        _view = view
        _view.AccountItemsList = vwAccountItems.GetData()
    End Sub

End Class
