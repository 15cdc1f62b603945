Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Lists the client access rows that were changed by hand (ManualUpdate) for every user; they are
''' left alone when the role defaults are applied again.
''' </summary>
Public Class ClientAccessManualUpdateReportPresenter

    Private _view As IClientAccessReport
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As IClientAccessReport)
        _view = view
        _view.ClientList = PermissionsManager.ClientList(True, True, False, True, False)
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _view.UsersList = SortedList(Of Users)(_uow, "UserLastName")
    End Sub

    ''' <summary>
    ''' Reads the hand-changed rows afresh, with the users they belong to.
    ''' </summary>
    Public Sub GetUserManualUpdateClientAccess()
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _view.UsersList = SortedList(Of Users)(_uow, "UserLastName")
        _view.ClientAccessList = New XPCollection(Of ClientAccess)(_uow, New BinaryOperator("ManualUpdate", True))
    End Sub

    Public Sub ApplyChanges()
        _uow.CommitChanges()
        PermissionsManager.LoadClientAccessListForUser()
    End Sub

End Class
