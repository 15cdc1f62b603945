Imports vellaLix.UI

' The program's start behind the licence check (ProgramStart).
Public Class StartTests

    <Fact>
    Public Sub LoginFormSignsInThePractitionerAndRefusesAWrongPassword()
        ProgramStart.LogIn("vellaLixTestLogin")
        Assert.Equal("Pat Lee", Global.My.MyApplication.CurrentUser.UserFirstLastName)

        Using f As New LoginForm
            f.Show()
            f.cboUsers.EditValue = Global.My.MyApplication.CurrentUser.UserID
            f.txtPassword.Text = "wrong"
            Dim said = Dialogs.Answer(Sub() f.btnOK.PerformClick())
            Assert.False(f.Authenticated)
            Assert.Single(said)
        End Using
    End Sub

End Class
