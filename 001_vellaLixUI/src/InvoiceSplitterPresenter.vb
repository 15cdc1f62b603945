Namespace vellaLix.UI
Public Class InvoiceSplitterPresenter
    Private _view As IInvoiceSplitter

    Sub New(ByVal view As IInvoiceSplitter)
        _view = view
        ' The view must already hold ClientGUID, because Init reads it during construction.
        Init()
    End Sub

    Private Sub Init()
        Dim uow As New Data.UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)

        _view.ThirdPartyBillerList = Data.vwClientList.GetThirdPartyList(uow)

        'get the client
        Dim client As Data.Client = uow.GetObjectByKey(Of Data.Client)(_view.ClientGUID)

        'look for third party billable client guid
        If IsDBNull(client.ThirdPartyBillableGUID) OrElse client.ThirdPartyBillableGUID.Equals(Guid.Empty) Then
            ' Guid.Empty leaves no biller preselected when the client has no default.
            _view.ThirdPartyGuid = Guid.Empty
            Exit Sub
        End If

        'set the default third party setting if it exists
        _view.ThirdPartyGuid = client.ThirdPartyBillableGUID
    End Sub

End Class
End Namespace
