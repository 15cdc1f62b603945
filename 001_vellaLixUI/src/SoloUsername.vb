' Collects a first name, last name and a password typed twice, then writes them to the Users
' table. The two password TextChanged handlers keep the second box, the info label, the error
' marker and the Next button in step, so Next is enabled only once the first password has at least
' four characters and both boxes match. Next saves the encrypted password for the current user,
' then the name, and closes the form.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Namespace vellaLix.UI
Public Class SoloUsername

  Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click

    If txtFirst.Text = String.Empty Or txtLast.Text = String.Empty Then
      XtraMessageBox.Show("Please enter your First and Last names before continuing", "Name Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
      ' DialogResult is reset to None so the form stays open for the user to fill in the names.
      Me.DialogResult = Windows.Forms.DialogResult.None
      Exit Sub
    End If

    ' If txtPwd2 is disabled because the first password is under four characters, nothing is saved
    ' and the form stays open.
    If txtPwd2.Enabled = True Then
      If txtPwd1.Text <> txtPwd2.Text Then
        MessageBox.Show("Passwords differ, please try again", My.Resources.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.DialogResult = Windows.Forms.DialogResult.None
      Else
        SetPassword(txtPwd1.Text)
        UpdateName(txtFirst.Text, txtLast.Text)
        Me.Close()
      End If
    End If

  End Sub

  Private Sub UpdateName(First As String, Last As String)
    Dim myCMD As IDbCommand = CalteBex.Config.getDBCommand
    Dim p1 As IDataParameter = New SqlParameter("@First", SqlDbType.NVarChar, 50)
    Dim p3 As IDataParameter = New SqlParameter("@Last", SqlDbType.NVarChar, 50)

    p1.Value = First
    p3.Value = Last

    myCMD.Parameters.Add(p1)
    myCMD.Parameters.Add(p3)
    myCMD.CommandType = CommandType.Text
    ' The name is written to the row with UserID 1, whereas SetPassword targets the current user's
    ' UserID.
    myCMD.CommandText = "UPDATE Users SET UserFirstName=@First ,UserLastName=@Last WHERE UserID = 1"
    myCMD.Connection.Open()
    myCMD.ExecuteNonQuery()
    myCMD.Connection.Close()
  End Sub

  Private Sub txtPwd1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPwd1.TextChanged

    ' For example, typing "abc" keeps the second box disabled and Next off. The fourth character
    ' enables the box, and Next turns on only if the second box already holds the same text.
    If Len(txtPwd1.Text) >= 4 Then
      'Once the first password has 4 chars then allow the second
      txtPwd2.Enabled = True
      lblPwdInfo.Visible = False

      If txtPwd1.Text <> txtPwd2.Text Then
        ErrorProvider1.SetError(txtPwd2, "Passwords do not match")
        btnNext.Enabled = False
      Else
        ErrorProvider1.SetError(txtPwd2, "")
        btnNext.Enabled = True
      End If
    Else
      txtPwd2.Enabled = False
      lblPwdInfo.Visible = True
      ' Clearing the error prevents a stale mismatch marker on the now-disabled box.
      ErrorProvider1.SetError(txtPwd2, "")
      btnNext.Enabled = False
    End If

  End Sub

  Private Sub txtPwd2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPwd2.TextChanged

    ' Edits are ignored while the box is disabled, leaving Next under the first box's control.
    If txtPwd2.Enabled = True Then
      If txtPwd1.Text <> txtPwd2.Text Then
        ErrorProvider1.SetError(txtPwd2, "Passwords do not match")
        btnNext.Enabled = False
      Else
        ErrorProvider1.SetError(txtPwd2, "")
        btnNext.Enabled = True
      End If

    End If

  End Sub

  Private Sub PasswordUpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.BringToFront()

    ' Next starts disabled, and only the password handlers can enable it.
    btnNext.Enabled = False
    lblPwdInfo.Visible = True

    txtFirst.SelectAll()

  End Sub

  Public Sub SetPassword(ByVal NewPassword As String)

    ' Only the encrypted text is passed to the command, never the plain password.
    Dim enc As String = CalteBex.Config.Encrypt(NewPassword, True)
    Dim myCMD As IDbCommand = CalteBex.Config.getDBCommand

    Dim p1 As IDataParameter = New SqlParameter("@Pwd", SqlDbType.NVarChar, 50)
    Dim p2 As IDataParameter = New SqlParameter("@ID", SqlDbType.Int)

    p1.Value = enc
    p2.Value = My.MyApplication.CurrentUser.UserID

    myCMD.Parameters.Add(p1)
    myCMD.Parameters.Add(p2)
    myCMD.CommandType = CommandType.Text
    myCMD.CommandText = "UPDATE Users SET UserPassword=@Pwd WHERE UserID = @ID"
    myCMD.Connection.Open()
    myCMD.ExecuteNonQuery()
    myCMD.Connection.Close()

    My.Application.UpdateUsers(False)

  End Sub

  Public Property Password() As String

    Get
      Return txtPwd1.Text
    End Get

    Set(ByVal value As String)
      txtPwd1.EditValue = value
      txtPwd2.EditValue = value
    End Set
  End Property

  Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
  End Sub
End Class
End Namespace
