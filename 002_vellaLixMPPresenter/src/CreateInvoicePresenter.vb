Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for choosing who a new invoice bills: the client, or one of the third parties; the
''' client's own billable third party is chosen first.
''' </summary>
Public Class CreateInvoicePresenter

    Private _view As ICreateInvoice
    Private _uow As UOWBPA

    Public Sub New(ByVal view As ICreateInvoice)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        _view.ThirdPartyList = New XPCollection(Of Client)(_uow, New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.ThirdParty)))
        Dim c As Client = _uow.GetObjectByKey(Of Client)(_view.ClientGUID)
        _view.ThirdPartyBillableGUID = If(c Is Nothing, Guid.Empty, c.ThirdPartyBillableGUID)
    End Sub

End Class
