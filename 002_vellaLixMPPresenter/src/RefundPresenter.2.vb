Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

Partial Public Class RefundPresenter

    ''' <summary>
    ''' The user working on the refund; RefundView sets it before deleting.
    ''' </summary>
    Public Property LoggedInUser As Users

    ''' <summary>
    ''' True when the payment row that pays the refund has been sent to the accounting package.
    ''' </summary>
    Public Function CheckIfExportedToXero(ByVal refundGUID As Guid) As Boolean
        Return New XPCollection(Of GeneralLedgerPayment)(uow, CriteriaOperator.Parse("GLPaymentForGLGUID.GLGUID = ?", refundGUID)).Any(Function(p) p.GeneralLedgerPaymentMYOBRowID > 0)
    End Function

End Class
