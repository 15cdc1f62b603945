Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The client access permissions report: one user's access to every client, editable in place.
''' </summary>
Public Class ClientAccessReportPresenter

    Private _view As IClientAccessReport
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As IClientAccessReport)
        _view = view
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _view.ClientList = PermissionsManager.ClientList(True, True, False, True, False)
        _view.UsersList = SortedList(Of Users)(_uow, "UserLastName")
    End Sub

    ''' <summary>
    ''' Lists the user's ClientAccess rows, with any changes not yet applied dropped.
    ''' </summary>
    Public Sub GetUserClientAccess(ByVal userID As Object)
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _view.ClientAccessList = New XPCollection(Of ClientAccess)(_uow, CriteriaOperator.Parse("[User.UserID] = ?", CInt(userID)))
    End Sub

    ''' <summary>
    ''' Saves the changed access rows; the current user's list of visible clients is read again.
    ''' </summary>
    Public Sub ApplyChanges()
        _uow.CommitChanges()
        PermissionsManager.LoadClientAccessListForUser()
    End Sub

End Class
