' Shows a message under a heading and enables OK only once the user types CONFIRM exactly; both
' buttons set the dialog result, then close.
Namespace vellaLix.UI
Public Class MessageConfirm

#Region " Constructors "
    Public Sub New(ByVal MessageText As String, ByVal HeadingText As String)

        InitializeComponent()

        If String.IsNullOrEmpty(MessageText) Then
            Me.lblMessage.Text = " "
        Else
            Me.lblMessage.Text = MessageText
        End If

        Me.Text = HeadingText

    End Sub
#End Region

    Private Sub txtConfirm_EditValueChanged(sender As Object, e As EventArgs) Handles txtConfirm.EditValueChanged

        ' The match is exact and case-sensitive, so "confirm" keeps OK disabled.
        Me.btnOK.Enabled = Me.txtConfirm.EditValue.Equals("CONFIRM")

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' Whoever called ShowDialog reads this result to learn which button closed the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
End Class
End Namespace
