Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the items list (maintenance): what can be invoiced, with the account, GST code
''' and service type each item uses.
''' </summary>
Public Class ItemsPresenter

    Private _view As IItems
    Private _uOW As UnitOfWork
    Private _list As XPCollection(Of Items)

    Public Sub New(ByVal view As IItems)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.AccountList = New XPCollection(Of Account)(_uOW, Nothing, New SortProperty("AccountName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.GSTCodeList = New XPCollection(Of GSTCode)(_uOW, Nothing, New SortProperty("GSTCode_", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.ServiceTypeList = New XPCollection(Of ServiceType)(_uOW, Nothing, New SortProperty("ServiceType_", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.ItemsList = ItemsList
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The items sorted by code, in the presenter's unit of work until Update saves them.
    ''' </summary>
    Public ReadOnly Property ItemsList As XPCollection(Of Items)
        Get
            If _list Is Nothing Then _list = New XPCollection(Of Items)(_uOW, Nothing, New SortProperty("ItemCode", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _list
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
