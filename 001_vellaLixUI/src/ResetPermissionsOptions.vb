' Dialog for resetting client access permissions to role defaults, either for every role or for
' one chosen role. The constructor fills the role lookup, and the reset button checks the options,
' asks for confirmation unless previewing, then passes the choices to SetDefaultClientPermissions.
' That method asks for authorisation unless previewing, calls ClientAccessHelper with the preview
' and exclusion flags, and shows the per-user results as a text report. Preview mode skips both
' the confirmation and the authorisation prompts.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class ResetPermissionsOptions
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa

        'Populate the Roles Dropdown
        Dim uow As New DevExpress.Xpo.UnitOfWork(XpoDefault.DataLayer)

        With lkuRole.Properties
            ' Passing Nothing as the criteria loads every Role, sorted ascending by its Role name.
            .DataSource = New XPCollection(Of Role)(uow, Nothing, New SortProperty("Role", DevExpress.Xpo.DB.SortingDirection.Ascending))
            .DisplayMember = "Role"
            ' With RoleID as the value member, EditValue holds the role ID, which btnReset_Click
            ' converts with CInt.
            .ValueMember = "RoleID"
            .NullText = "Not Selected"
            .ShowHeader = False
            ' The RoleID column is added but not visible, so the dropdown shows only role names.
            .Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RoleID", "Role ID", 58, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role", "Role", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        End With

    End Sub

    Private Sub chkExcludeManual_CheckedChanged(sender As Object, e As EventArgs) Handles chkExcludeManual.CheckedChanged

    End Sub

    Private Sub chkPreview_CheckedChanged(sender As Object, e As EventArgs) Handles chkPreview.CheckedChanged

    End Sub

    ''' <summary>
    ''' While all roles is checked the lookup is disabled, and btnReset_Click ignores its value.
    ''' </summary>
    Private Sub chkAllRoles_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllRoles.CheckedChanged
        'disable roles dropdown when chkbox is checked
        lkuRole.Enabled = Not (chkAllRoles.Checked)
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        'validation
        'Exit if role or all roles not selected
        If chkAllRoles.Checked = False AndAlso lkuRole.EditValue Is Nothing Then
            XtraMessageBox.Show("A role must be selected if not resetting all roles.", "Select Role", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Exit if additional confirmation fails
        If chkPreview.Checked = False Then
            ' The warning text depends on whether manual updates are excluded, and cancelling
            ' stops before anything runs.
            If chkExcludeManual.Checked = True Then
                If XtraMessageBox.Show("Warning - This action will reset all Client Access Permissions except clients with manual updates to match the Role assigned to each User.", "WARNING", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                If XtraMessageBox.Show("Warning - This action will reset all Client Access Permissions to their default values." & vbNewLine &
                    "All custom permissions will be removed and reset to match the Role assigned to each User", "WARNING", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = DialogResult.Cancel Then
                    Exit Sub
                End If
            End If
        End If
        'end validation

        'Reset All Client Permissions
        If chkAllRoles.Checked = True Then
            'Reset All Permissions
            'Forward routine all roles
            SetDefaultClientPermissions(CBool(chkPreview.Checked), CBool(chkExcludeManual.Checked))
        Else
            'Reset Specific Roles if lkuRole has a value
            If lkuRole.EditValue IsNot Nothing Then
                'Forward routine with RoleID
                SetDefaultClientPermissions(CBool(chkPreview.Checked), CBool(chkExcludeManual.Checked), CInt(lkuRole.EditValue))
            End If

        End If


    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A RoleId of Nothing is the all-roles case, and a value limits the reset to that role.
    ''' </summary>
    Private Sub SetDefaultClientPermissions(Preview As Boolean, ExcludeManualUpdates As Boolean, Optional RoleId As Integer? = Nothing)

        Dim ResetAuthorise As New OptionsAdminAuthorise(5000)
        Dim ClCA As New ClientAccessHelper

        ' OrElse short-circuits, so the authorisation dialog is shown only when not previewing,
        ' and any result other than OK ends the method without running the reset.
        If Preview = True OrElse ResetAuthorise.ShowDialog() = DialogResult.OK Then
            Dim Results As List(Of ClientAccessHelper.ClientAccessDetailedResults)

            Cursor.Current = Cursors.WaitCursor
            Results = ClCA.ResetAllDefaultClientAccessPermissions(Preview, ExcludeManualUpdates, RoleId)
            Cursor.Current = Cursors.Default

            'Generate a report and display it
            Dim s As String = String.Format("User ID - User Name - Demographics - History - Consultations - Documents{0}", vbNewLine)

            ' One line is added per result, in the same field order as the header, so an empty
            ' result list shows only the header.
            For Each o As ClientAccessHelper.ClientAccessDetailedResults In Results
                s &= String.Format("{0} - {1} - {2} - {3} - {4} - {5}{6}", o.UserID, o.UserName, o.Demographics,
                                       o.History, o.Consultations, o.Documents, vbNewLine)
            Next

            ' The report title tells a preview apart from an actual update.
            If Preview = True Then
                XtraMessageBox.Show(s, "Preview - Records to be updated")
            Else
                XtraMessageBox.Show(s, "Records updated")
            End If

        End If

    End Sub

End Class
End Namespace
