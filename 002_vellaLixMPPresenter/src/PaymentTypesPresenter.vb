Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the payment types list (maintenance).
''' </summary>
Public Class PaymentTypesPresenter

    Private _view As IPaymentTypes
    Private _uOW As UnitOfWork
    Private _list As XPCollection(Of PaymentTypes)

    Public Sub New(ByVal view As IPaymentTypes)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.PaymentTypesList = PaymentTypesList
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The rows, sorted by PaymentType, in the presenter's unit of work: edits in the grid stay there until
    ''' Update saves them.
    ''' </summary>
    Public ReadOnly Property PaymentTypesList As XPCollection(Of PaymentTypes)
        Get
            If _list Is Nothing Then _list = New XPCollection(Of PaymentTypes)(_uOW, Nothing, New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _list
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
