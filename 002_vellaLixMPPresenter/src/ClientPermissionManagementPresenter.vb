Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter of the client permissions dialog: the roles, and the client permissions (4000-4099)
''' of the role the view names. The view writes its ticks into the loaded rows; HasChanges compares
''' them with the values as loaded, Update saves them and DiscardChanges puts the loaded values back.
''' </summary>
Public Class ClientPermissionManagementPresenter

    Private Const FIRST_CLIENT_PERMISSION As Integer = 4000
    Private Const LAST_CLIENT_PERMISSION As Integer = 4099

    Private _view As IClientPermissionManagement
    Private _uOW As UnitOfWork
    Private _loaded As New Dictionary(Of RolePermissions, Boolean)

    Public Sub New(ByVal view As IClientPermissionManagement)
        _view = view
        _uOW = New UnitOfWork
        _view.Roles = New XPCollection(Of Role)(_uOW, Nothing, New SortProperty("Role", DevExpress.Xpo.DB.SortingDirection.Ascending))
        LoadRolePermissions()
    End Sub

    Public Sub LoadRolePermissions()
        Dim permissions As New XPCollection(Of RolePermissions)(_uOW,
            CriteriaOperator.Parse("[Role.RoleID] = ? And [Permissions.ID] >= ? And [Permissions.ID] <= ?",
                                   _view.RoleID, FIRST_CLIENT_PERMISSION, LAST_CLIENT_PERMISSION))
        _loaded = permissions.ToDictionary(Function(rp) rp, Function(rp) rp.Permitted)
        _view.RolePermissions = permissions
    End Sub

    Public Function HasChanges() As Boolean
        Return _loaded.Any(Function(entry) entry.Key.Permitted <> entry.Value)
    End Function

    Public Sub Update()
        _uOW.CommitChanges()
        _loaded = _loaded.Keys.ToDictionary(Function(rp) rp, Function(rp) rp.Permitted)
    End Sub

    Public Sub DiscardChanges()
        For Each entry In _loaded
            entry.Key.Permitted = entry.Value
        Next
    End Sub

End Class
