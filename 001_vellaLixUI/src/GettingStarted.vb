' Shows an introductory help page in an embedded browser inside the main window and keeps the
' checkbox in step with the startup wizard setting: the setting is read into the checkbox on load
' and written back when the form closes.
Namespace vellaLix.UI
Public Class GettingStarted

    Private Sub GettingStarted_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The setting is only saved here, so toggling the checkbox has no effect until the form
        ' closes.
        My.MyApplication.MPS.RunStartupWizard = chkShowAtStartup.Checked
    End Sub

    Private Sub GettingStarted_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.bpa
        ' Opens the form as a child window of the main form.
        Me.MdiParent = MainForm
        chkShowAtStartup.Checked = My.MyApplication.MPS.RunStartupWizard

        WebBrowser1.Navigate("http://help.vendor.example/GettingStartedIntroV6.html")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        WebBrowser1.GoBack()
    End Sub
End Class
End Namespace
