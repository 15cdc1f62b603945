' User options panel that acts as the view for UsersPresenter. The presenter pushes lookup lists
' and the user collection through the IUsers properties, and the panel shows them in its editors.
' Setting UserList binds the collection and selects the signed-in user in both the presenter and
' the binding source. For users without UserAdmin permission, it also narrows the collection to
' that user. Search, grid and button events send selection changes, credential clearing and
' permission resets back through the presenter, so UsersPresenter must be assigned before UserList
' is set.
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI
Partial Public Class Options_Users
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IUsers
    Implements MPPresenter.IOptionsBase


#Region "Properties"

    ''' <summary>
    ''' Binds the SMS confirmation templates to their dropdown, which shows TemplateName and stores
    ''' TemplateID as the edit value.
    ''' </summary>
    WriteOnly Property SMSConfirmationTemplateList() As DevExpress.Xpo.XPCollection(Of Data.Templates) Implements MPPresenter.IUsers.SMSConfirmationTemplateList
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Templates))
            With ddTemplatesSMSConfirmation.Properties
                .DataSource = value
                .DisplayMember = "TemplateName"
                .ValueMember = "TemplateID"
            End With
        End Set
    End Property

    WriteOnly Property SMSTemplateList() As DevExpress.Xpo.XPCollection(Of Data.Templates) Implements MPPresenter.IUsers.SMSTemplateList
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Templates))
            With ddTemplatesSMS.Properties
                .DataSource = value
                .DisplayMember = "TemplateName"
                .ValueMember = "TemplateID"
            End With
        End Set
    End Property

    ''' <summary>
    ''' The getter asks the presenter for the list again instead of returning what the setter bound
    ''' into UserTitleGUIDLookUpEdit.
    ''' </summary>
    Property TitleList() As DevExpress.Xpo.XPCollection(Of Data.Titles) Implements MPPresenter.IUsers.TitleList
        Get
            Dim bks As DevExpress.Xpo.XPCollection(Of Data.Titles) = _UsersPresenter.TitleList()
            Return bks
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Titles))
            With UserTitleGUIDLookUpEdit.Properties
                .DataSource = value
                .DisplayMember = "Title"
                .ValueMember = "TitleGUID"
            End With
        End Set
    End Property

    ''' <summary>
    ''' The enabled-check handler and the future appointments button read the backing field _user
    ''' directly.
    ''' </summary>
    Property User() As Data.Users Implements MPPresenter.IUsers.User
        Get
            Return _user
        End Get

        Set(value As Data.Users)
            _user = value
        End Set
    End Property

    Public Property UserList As DevExpress.Xpo.XPCollection(Of Data.Users) Implements MPPresenter.IUsers.UserList
        Get
            ' Returns Nothing at design time, so the designer does not touch the presenter.
            If DesignMode Then Return Nothing
            Return _UsersPresenter.Model
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Users))
            If DesignMode Then Return
            If UsersBindingSource Is Nothing Then Return

            ' Binding is suspended while the data source is swapped, so bound editors do not react
            ' to the in-between state.
            UsersBindingSource.SuspendBinding()
            UsersBindingSource.DataSource = value
            UsersBindingSource.ResumeBinding()

            Dim userID = My.MyApplication.CurrentUser.UserID
            UsersPresenter.SelectUser(userID)

            ' The presenter and the binding source are both moved to the signed-in user's row, so
            ' the editors and the presenter agree on the current user.
            UsersBindingSource.Position = UsersBindingSource.Find("UserID", userID)
            If Not Data.PermissionsManager.HasPermission(Data.Enums.Permission.UserAdmin) Then

                ' Without UserAdmin, the collection itself is filtered to the signed-in user. The
                ' navigator and search are hidden and the search handler is detached, so the panel
                ' shows just that user's record.
                Dim crit As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("UserID = ?", My.MyApplication.CurrentUser.UserID)
                CType(value, DevExpress.Xpo.XPBaseCollection).Filter = crit
                lciDataNavigator.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                UserSearchLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                RemoveHandler ddUserSearch.EditValueChanged, AddressOf ddUserSearch_EditValueChanged
            Else
                ' Admins get a search lookup bound to the same binding source, so its UserID
                ' values match the rows that ddUserSearch_EditValueChanged finds.
                With ddUserSearch
                    .Properties.DataSource = UsersBindingSource
                    .Properties.ValueMember = "UserID"
                    .Properties.DisplayMember = "UserFirstLastName"
                End With
            End If
            ABNControlUpdate()

            ' These editors are filled once from the current row instead of being bound, and this
            ' step needs a current row to exist.
            ceReceiveAppointmentChanges.Checked = CType(UsersBindingSource.Current, Data.Users).SendEmailOnAppointmentChanges
            ceSendDailyTaskList.Checked = CType(UsersBindingSource.Current, Data.Users).SendDailyTaskList
            grdMultipleProviderIDs.DataSource = CType(UsersBindingSource.Current, Data.Users).ProviderDetails
        End Set
    End Property

    Property UsersPresenter() As MPPresenter.UsersPresenter Implements MPPresenter.IUsers.UsersPresenter
        Get
            Return _UsersPresenter
        End Get
        Set(ByVal value As MPPresenter.UsersPresenter)
            _UsersPresenter = value
        End Set
    End Property

#End Region

    Private Sub gvPractitionerProviders_KeyDown(sender As Object, e As KeyEventArgs) Handles gvPractitionerProviders.KeyDown
        DeleteRecord(sender, e)
    End Sub

#Region "Practitioner Providers"
    ''' <summary>
    ''' Acts only on the Delete key and only after the user clicks OK to confirm. The sender must be
    ''' a GridView, and its focused row is the one removed.
    ''' </summary>
    Private Sub DeleteRecord(ByVal sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            Dim result As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
            If result <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Dim grid As GridView = CType(sender, GridView)
            grid.DeleteRow(grid.FocusedRowHandle)
        End If
    End Sub

#End Region

    Private Sub btnClearCredentials_Click(sender As Object, e As EventArgs) Handles btnClearCredentials.Click

        Dim result As DialogResult = XtraMessageBox.Show("Click OK to clear your Access Code and Token from the Bp Allied database.", "Clear Google Credentials", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Clears both stored credential fields on the current user and saves them through the
            ' presenter; Cancel changes nothing.
            User.GoogleToken = Nothing
            User.GooglePwd = Nothing
            UsersPresenter.Save()
        End If

    End Sub

    Private Sub btnResetPermissionsForUser_Click(sender As Object, e As EventArgs) Handles btnResetPermissionsForUser.Click

        Dim result As DialogResult = XtraMessageBox.Show(String.Format("Click {0} Yes = Reset All (override Manual Updates) {0} No = Reset exclude Manual Updates {0} Cancel = Cancel the action.", vbNewLine), "Reset Permissions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If result <> System.Windows.Forms.DialogResult.Cancel Then
            Dim includeManualUpdates As Boolean = False
            ' Yes (reset all) passes False and No (exclude manual updates) passes True, and this
            ' line always overwrites the initial False. The presenter returns the text that is
            ' then shown as the change summary.
            includeManualUpdates = If(result = System.Windows.Forms.DialogResult.Yes, False, True)
            XtraMessageBox.Show(UsersPresenter.ResetPermissions(includeManualUpdates), "Reset Permissions - Change summary", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    Private Sub chkEnabled_CheckedChanged(sender As Object, e As EventArgs)

        ' Because the check compares with the stored UserEnabled, the appointments dialog appears
        ' only when a user who is enabled is being switched off. After that, the button that
        ' reopens the dialog is shown.
        If chkEnabled.Checked = False AndAlso _user.UserEnabled = True Then
            Dim appViewer As New FutureAppointmentsView(_user.UserID, _user.UserFirstLastName)
            appViewer.ShowDialog()
            btnFutureAppointmentsLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub btnFutureAppointments_Click(sender As Object, e As EventArgs) Handles btnFutureAppointments.Click

        Dim appViewer As New FutureAppointmentsView(_user.UserID, _user.UserFirstLastName)
        appViewer.ShowDialog()

    End Sub

    Private Sub ddUserSearch_EditValueChanged(sender As Object, e As EventArgs) Handles ddUserSearch.EditValueChanged

        ' EditValue holds the UserID because ValueMember is UserID; a cleared lookup gives Nothing
        ' and is ignored.
        If IsNothing(ddUserSearch.EditValue) = False Then
            Dim userID As Integer = CInt(ddUserSearch.EditValue)
            UsersPresenter.SelectUser(userID)
            UsersBindingSource.Position = UsersBindingSource.Find("UserID", userID)
        End If

    End Sub

    Private Sub gvPractitionerProviders_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvPractitionerProviders.CustomRowCellEdit
        If e.Column.Name = "colAuthGroup" Then
            Try
                Dim o = Me.gvPractitionerProviders.GetRowCellValue(e.RowHandle, Me.colHealthFundGUID)
                If IsNothing(o) = False Then
                    ' Auth group is editable only when the row's fund GUID is one of two fixed
                    ' values. Any other fund clears the cell and locks it with a salmon
                    ' background, and a row with no fund GUID leaves the editor unchanged.
                    If o.Equals(New Guid("11111111-1111-1111-1111-111111111111")) OrElse o.Equals(New Guid("22222222-2222-2222-2222-222222222222")) Then
                        e.RepositoryItem.Appearance.BackColor = Nothing
                        e.RepositoryItem.ReadOnly = False
                    Else
                        Me.gvPractitionerProviders.SetRowCellValue(e.RowHandle, colAuthGroup, Nothing)
                        e.RepositoryItem.Appearance.BackColor = Color.Salmon
                        e.RepositoryItem.ReadOnly = True
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
End Namespace
