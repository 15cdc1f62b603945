Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Bulk editing of client records in a grid: the clients that meet the view's criteria, edited
''' in one unit of work.
''' </summary>
Public Class ClientBulkEditPresenter

    Private _view As IClientBulkEdit
    Private _uOW As UnitOfWork
    Private _criteria As String

    Public Sub New(ByVal view As IClientBulkEdit)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.HealthFundList = SortedList(Of HealthFund)(_uOW, "HealthFund_")
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' Lists the clients meeting the criteria, by last name. The list is read again from the
    ''' database when the criteria change or hardRefresh is set; "()" (no client found) lists none.
    ''' </summary>
    Public Sub GetClientList(ByVal criteria As String, ByVal hardRefresh As Boolean)
        If hardRefresh OrElse criteria <> _criteria OrElse _view.ClientList Is Nothing Then
            _uOW = New UnitOfWork(XpoDefault.DataLayer)
        End If
        _criteria = criteria
        Dim filter As CriteriaOperator
        If String.IsNullOrWhiteSpace(criteria) OrElse criteria.Replace(" ", "") = "()" Then
            filter = New BinaryOperator("ClientGUID", Guid.Empty)
        Else
            filter = CriteriaOperator.Parse(criteria)
        End If
        _view.ClientList = New XPCollection(Of Client)(_uOW, filter,
                                                      New SortProperty("LastName", DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                      New SortProperty("FirstName", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Deletes the client at once (the view has checked that nothing refers to it).
    ''' </summary>
    Public Sub Delete(ByVal client As Client)
        If _view.ClientList IsNot Nothing Then _view.ClientList.Remove(client)
        client.Delete()
        _uOW.CommitChanges()
    End Sub

End Class
