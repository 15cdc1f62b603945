' Manages roles in a grid bound to an XPO collection of all roles, letting the user copy a role
' together with its permissions under a new name or delete a role that no user holds. Copying
' works in its own unit of work on the default data layer: it commits the new role, rebinds the
' grid to a collection on that unit of work, then clones each permission row of the source role.
' Deletion finds the role in whichever collection the grid currently shows and commits through the
' unit of work given to the constructor.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Namespace vellaLix.UI
Public Class RoleManagement

    Private _uow As UnitOfWork
    Private xpc As XPCollection(Of vellaLix.Data.Role)
    Private xpcRolePerm As XPCollection(Of vellaLix.Data.RolePermissions)

    Public Sub New(ByRef xpcRolePermissions As XPCollection(Of vellaLix.Data.RolePermissions), _
                   ByRef uow As UnitOfWork)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _uow = uow
        ' Loads every role through the caller's unit of work, so edits made in the grid are saved
        ' by that same unit of work.
        xpc = New XPCollection(Of vellaLix.Data.Role)(uow)
        grdRoles.DataSource = xpc
        xpcRolePerm = xpcRolePermissions
        Me.Icon = My.Resources.bpa
    End Sub

    Private Sub btnCopy_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnCopy.ButtonClick

        Dim NewItem As String = InputBox("Please enter a Name for the New Role", _
                                         "New Role...")

        ' InputBox returns an empty string when the user cancels or enters nothing, so in either
        ' case nothing is created.
        If Not NewItem = String.Empty Then

            MainForm.ShowNewWaitDialog("Adding Role...")
            ' The source role's ID is taken from the focused row before the grid is rebound
            ' further down.
            Dim SelectedRole As Integer = CInt(gvRole.GetFocusedRowCellValue(colRoleID))
            Dim CopyUow = New UnitOfWork(XpoDefault.DataLayer)
            Dim CopiedRole = New vellaLix.Data.Role(CopyUow)
            CopiedRole.Role = NewItem
            Dim NewRoleID As Integer = CopiedRole.RoleID
            ' The new role is committed before any permissions are copied, so it already exists in
            ' the database when the permission rows point to it.
            CopyUow.CommitChanges()

            'Refresh the Grid with the New Role to ensure that the lookup works
            xpc = New XPCollection(Of vellaLix.Data.Role)(CopyUow)
            grdRoles.DataSource = xpc

            MainForm.ShowNewWaitDialog("Adding Role Permissions...")

            'Retrieve the Permissions for the Selected Role
            Dim xpcOldRolePermissions As New XPCollection(Of vellaLix.Data.RolePermissions)(CopyUow, CriteriaOperator.Parse("Role = ?", SelectedRole))

            'Copy the Permissions from the Selected Role to the Newly Created Role
            For Each OldPermission As vellaLix.Data.RolePermissions In xpcOldRolePermissions
                Dim NewPermission As New vellaLix.Data.RolePermissions(CopyUow)
                NewPermission.Role = CopiedRole
                NewPermission.Permissions = OldPermission.Permissions
                NewPermission.Permitted = OldPermission.Permitted
                ' Each cloned permission is committed as soon as it is set up, so a failure
                ' partway through leaves the rows saved so far.
                CopyUow.CommitChanges()
            Next

            MainForm.HideNewWaitDialog()

        End If


    End Sub

    Private Sub btnDelete_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnDelete.ButtonClick

        ' The role is checked against every user in the application-wide user list before anything
        ' is deleted.
        Dim roleid As Integer = CInt(gvRole.GetFocusedRowCellValue(colRoleID))
        Dim IsUsed As String = String.Empty

        'Only Delete a Role if it is not used by any Users...
        For Each rec As ViewRecord In My.MyApplication.FullUserList
            If CInt(rec("RoleID")) = roleid Then
                ' Each matching user's name goes on its own line; for example, two users give
                ' "Name1" CRLF "Name2" CRLF, and the text is then no longer empty.
                IsUsed += String.Format("{0}{1}", rec("UserFirstLastName"), vbCrLf)
            End If
        Next

        If String.Empty.Equals(IsUsed) Then

            Dim Result As DialogResult = XtraMessageBox.Show(String.Format("Are you sure you wish to Delete the Role: {0}?", _
                                                                           CStr(gvRole.GetFocusedRowCellValue(colRole))), _
                                                             "Confirm Deletion", _
                                                             MessageBoxButtons.OKCancel, _
                                                             MessageBoxIcon.Question, _
                                                             MessageBoxDefaultButton.Button2)
            ' Cancel is the default button, so pressing Enter does not delete.
            If Result = DialogResult.OK Then
                ' The role is found by key in the grid's collection, then the deletion is
                ' committed.
                xpc.Lookup(roleid).Delete()
                _uow.CommitChanges()
            End If
        Else
            XtraMessageBox.Show(String.Format("The following Users are assigned to the Role you are attempting to Delete.{0}" & _
                                              "Please assign them to a different Role prior to trying again.{1}{2}{3}", _
                                              vbCrLf, vbCrLf, vbCrLf, IsUsed), _
                                              "Role cannot be Deleted", _
                                              MessageBoxButtons.OK, _
                                              MessageBoxIcon.Error)

        End If


    End Sub

    Private Sub gvRole_CustomRowCellEdit(ByVal sender As Object, _
                                         ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) _
                                      Handles gvRole.CustomRowCellEdit

        Dim gv As GridView = sender

        Select Case e.Column.Name

            Case "colDelete"

                ' Rows with a role ID of 5 or more get the working delete button. For example,
                ' role 7 can be deleted, while role 3 shows the disabled button.
                If CInt(gv.GetRowCellValue(e.RowHandle, colRoleID)) >= 5 Then
                    e.RepositoryItem = btnDelete
                Else
                    e.RepositoryItem = btnDeleteDisabled
                End If

        End Select

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' Closing the form saves nothing; changes were already committed by the copy and delete
        ' handlers.
        Me.Close()

    End Sub

End Class
End Namespace
