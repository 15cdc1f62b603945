' Asks an administrator to choose a user and enter a password, then has the presenter authenticate
' them for the permission given at construction. The presenter fills the drop-down through
' UserList, and the caller reads success from DialogResult.
Imports vellaLix.MPPresenter
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class OptionsAdminAuthorise
    Implements IOptions_AdminAuthorise
    Private presenter As Options_AdminAuthorisePresenter

    Sub New(ByVal PermissionToCheck As Integer)

        InitializeComponent()
        Me.Icon = My.Resources.Resources.bpa
        presenter = New Options_AdminAuthorisePresenter(Me, PermissionToCheck)
        ' Defaulting to Cancel means any close other than a successful OK reports Cancel to the
        ' caller.
        Me.DialogResult = DialogResult.Cancel
        Me.AcceptButton = btnOK
        Me.StartPosition = FormStartPosition.CenterParent
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Sets the list of users shown in the administrator drop-down.
    ''' </summary>
    ''' <remarks>This value is set within the presenter.</remarks>
    Public WriteOnly Property UserList() As DevExpress.Xpo.XPCollection(Of Data.Users) Implements IOptions_AdminAuthorise.UserList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Users))
            ddAdmin.Properties.DataSource = value
        End Set
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' An empty password or no selected user stops here before the presenter is asked.
        If txtAdminPwd.Text = String.Empty OrElse ddAdmin.EditValue Is Nothing Then
            MessageBox.Show(My.Resources.Resources.UsernamePasswordRequired, My.Resources.Resources.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A failed check leaves the dialog open so the user can try again.
        If Not AuthenticateMe(CInt(ddAdmin.EditValue), txtAdminPwd.Text) Then
            MessageBox.Show(My.Resources.Resources.IncorrectPassword, My.Resources.Resources.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' OK is set before closing so the caller sees the check passed.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub
    Public Function AuthenticateMe(ByVal UserID As Integer, ByVal Password As String) As Boolean
        Return presenter.Authenticate(UserID, Password)
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
