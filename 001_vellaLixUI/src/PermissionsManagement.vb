' A form that lists every role-permission record from the XPO data layer in a grid, sorted by role
' and then by permission, and lets the user edit them. Each load creates a new UnitOfWork and
' collection and binds them to the grid. Edits stay pending in that UnitOfWork until OK or Apply
' commits it. Cancel closes without committing. Rows with permission IDs 4000 to 4022 open a
' client permission dialog for the row's role, and System Administrator rows get a read-only check
' editor.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
Public Class PermissionsManagement
    Dim helper As GridRefreshHelper
    ''' <summary>
    ''' Shared by the grid, the Apply and OK buttons, and the role management dialog. It is replaced
    ''' on each reload, and changes still pending in the old one are not committed by that reload.
    ''' </summary>
    Dim uow As UnitOfWork
    Dim xpcRP As XPCollection(Of RolePermissions)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.Resources.bpa
        ' Keyed on the RolePermissionID field so the view state can be matched to rows after the
        ' data source changes.
        Me.helper = New GridRefreshHelper(Me.gvRolePermissions, "RolePermissionID")

    End Sub

    Private Sub PermissionsManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadRolePermissions()

    End Sub

    Private Sub LoadRolePermissions()
        ' View state is saved before the data source is swapped and reapplied after binding, so
        ' the new rows come back in the same view layout.
        helper.SaveViewInfo()

        uow = New UnitOfWork(XpoDefault.DataLayer)
        ' Bound 1 gives two elements, indices 0 and 1.
        Dim SortProperty(1) As SortProperty

        SortProperty(0) = New SortProperty("Role", DevExpress.Xpo.DB.SortingDirection.Ascending)
        SortProperty(1) = New SortProperty("Permissions", DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Nothing criteria loads every RolePermissions record.
        xpcRP = New XPCollection(Of RolePermissions)(uow, Nothing, SortProperty)

        Me.grdPermissions.DataSource = xpcRP

        ddCheckDisabled.ReadOnly = True

        helper.LoadViewInfo()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        uow.CommitChanges()
        Me.Close()

    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        uow.CommitChanges()

    End Sub

    Private Sub GridView1_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles gvRolePermissions.CustomDrawGroupRow
        Dim View As GridView = CType(sender, GridView)
        Dim Info As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)

        ' Matches only this exact group text, including the image placeholder and the trailing
        ' space.
        If Info.Column.Caption = "Role" AndAlso Info.GroupText = "Role: [#image]System Administrator " Then Info.GroupText += " - Read Only"
    End Sub

    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvRolePermissions.CustomRowCellEdit
        Dim gv As GridView = CType(sender, GridView)

        Dim PermissionID As Integer = CInt(gv.GetRowCellValue(e.RowHandle, colPermissionID))

        ' For example, permission 4010 in the description column gets the hyperlink editor, while
        ' 4023 keeps the default editor.
        If e.Column.Name = Me.colPermissionDescription.Name AndAlso PermissionID >= 4000 And PermissionID <= 4022 Then
            e.RepositoryItem = Me.ddDescriptionHyperlink
        End If

        If e.Column.Name = Me.colPermitted.Name Then
            If PermissionID >= 4000 And PermissionID <= 4022 Then e.RepositoryItem = Me.ddCheckDisabled

            ' Runs after the ID check. Both assign the same editor, so a row matching either
            ' condition is read-only.
            If CStr(gv.GetRowCellValue(e.RowHandle, colRole)) = "System Administrator" Then e.RepositoryItem = Me.ddCheckDisabled
        End If
    End Sub

    Private Sub ddDescriptionHyperlink_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddDescriptionHyperlink.OpenLink
        LoadClientManagement()
    End Sub

    Private Sub LoadClientManagement()

        Dim k As Form = New ClientPermissionManagement(CInt(Me.gvRolePermissions.GetRowCellValue(Me.gvRolePermissions.FocusedRowHandle, colRoleKey)))
        k.StartPosition = FormStartPosition.CenterParent
        ' The grid is reloaded only when the dialog returns OK.
        If k.ShowDialog() = DialogResult.OK Then
            LoadRolePermissions()
        End If
    End Sub

    Private Sub gvRolePermissions_RowClick(sender As Object, e As RowClickEventArgs) Handles gvRolePermissions.RowClick
        Dim PermissionID As Integer = CInt(gvRolePermissions.GetRowCellValue(Me.gvRolePermissions.FocusedRowHandle, colPermissionID))

        ' A click on any cell of these rows opens the dialog, in addition to the hyperlink.
        If PermissionID >= 4000 And PermissionID <= 4022 Then LoadClientManagement()

    End Sub

    Private Sub btnAddMissing_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddMissing.ItemClick
        Dim cah = New ClientAccessHelper
        Dim r As List(Of ClientAccessHelper.ClientAccessResults)
        Dim s As String

        Cursor.Current = Cursors.WaitCursor
        ' The cursor is reset only if this call returns normally.
        r = cah.LoadMissingClientAccessRecords
        Cursor.Current = Cursors.Default

        s = String.Format("User ID - User Name - Quantity{0}", vbNewLine)

        For Each cr As ClientAccessHelper.ClientAccessResults In r
            s += String.Format("{0} - {1} - {2}{3}", cr.UserID, cr.UserName, cr.Quantity, vbNewLine)
        Next

        XtraMessageBox.Show(s, "Records added")

    End Sub

    Private Sub btnManageRoles_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnManageRoles.ItemClick
        ' Receives the same collection and UnitOfWork, so role changes stay pending until OK or
        ' Apply.
        Dim f As Form = New RoleManagement(xpcRP, uow)

        f.StartPosition = FormStartPosition.CenterParent
        f.ShowDialog()

        'reload Role Permissions after changes from Role Management form
        grdPermissions.DataSource = New XPCollection(Of RolePermissions)(uow)
        grdPermissions.RefreshDataSource()

    End Sub

    Private Sub btnResetPermissions_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnResetPermissions.ItemClick
        Dim rp As New ResetPermissionsOptions

        ' The dialog result is ignored, and the grid is not reloaded.
        rp.ShowDialog()

    End Sub
End Class
End Namespace
