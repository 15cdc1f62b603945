' Lets a user choose a new password by typing it twice, then stores it and hands it back to the
' owning login form. The confirmation box only becomes usable once the first entry has at least
' four characters, and both text handlers keep a mismatch warning on it current. OK saves the
' encrypted password for the user given to the constructor and closes the form.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Namespace vellaLix.UI
Public Class PasswordUpdateForm
    Private User As vellaLix.Data.Users
    Public Sub New(ByVal User As vellaLix.Data.Users)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.User = User

        Me.Icon = My.Resources.lanvitor
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK does nothing while the confirmation box is disabled, which means the first entry is
        ' still too short.
        If txtPwd2.Enabled = True Then
            If txtPwd1.Text <> txtPwd2.Text Then
                MessageBox.Show("Passwords differ, please try again", My.Resources.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                SetPassword(txtPwd1.Text)
                ' The owner must be a LoginForm, otherwise this cast throws.
                CType(Me.Owner, LoginForm).Password = txtPwd1.Text
                Me.Close()
            End If
        End If
    End Sub

    Private Sub txtPwd1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPwd1.TextChanged
        ' For example, "abc" (3) disables confirmation and shows the hint, while "abcd" (4)
        ' enables it.
        If Len(txtPwd1.Text) >= 4 Then
            txtPwd2.Enabled = True
            lblPwdInfo.Visible = False
            ' Editing the first box after the second one is filled can change whether they match,
            ' so the check runs here too.
            If txtPwd1.Text <> txtPwd2.Text Then
                ErrorProvider1.SetError(txtPwd2, "Passwords do not match")
            Else
                ErrorProvider1.SetError(txtPwd2, "")
            End If
        Else
            txtPwd2.Enabled = False
            lblPwdInfo.Visible = True
            ' Clears any warning left on the now disabled box.
            ErrorProvider1.SetError(txtPwd2, "")
        End If
    End Sub

    Private Sub txtPwd2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPwd2.TextChanged
        If txtPwd2.Enabled = True Then
            If txtPwd1.Text <> txtPwd2.Text Then
                ErrorProvider1.SetError(txtPwd2, "Passwords do not match")
            Else
                ErrorProvider1.SetError(txtPwd2, "")
            End If
        End If
    End Sub

    Private Sub PasswordUpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BringToFront()
    End Sub

    Public Sub SetPassword(ByVal NewPassword As String)
        Dim cmd As IDbCommand = CalteBex.Config.getDBCommand

        Dim Pwd As IDataParameter = New SqlParameter("@Pwd", SqlDbType.NVarChar, 50)
        Dim ID As IDataParameter = New SqlParameter("@ID", SqlDbType.Int)

        ' Only the result of Encrypt is stored, never the plain text.
        Pwd.Value = CalteBex.Config.Encrypt(NewPassword, True)

        ID.Value = User.UserID

        cmd.Parameters.Add(Pwd)
        cmd.Parameters.Add(ID)

        cmd.CommandType = CommandType.Text


        ' Setting the password also resets the must-change flag in the same statement.
        cmd.CommandText = "UPDATE Users SET MustChangePasswordAtLogin = 0, UserPassword=@Pwd WHERE UserID = @ID"

        cmd.Connection.Open()
        cmd.ExecuteNonQuery()
        cmd.Connection.Close()

        ' Reloads the application's user data after the row has changed.
        My.Application.UpdateUsers(False)

    End Sub

    Public Property Password() As String
        Get
            Return txtPwd1.Text
        End Get
        Set(ByVal value As String)
            ' Fills both boxes, so a value set here passes the match check.
            txtPwd1.EditValue = value
            txtPwd2.EditValue = value
        End Set
    End Property
End Class
End Namespace
