' Modal prompt for a passcode: ShowDialog clears the text box, shows the form, and returns OK only
' after the OK button has set the flag and closed the form. In that case the entered text is
' stored in Passcode. When the form is closed any other way, the result is Cancel and Passcode is
' not changed.
Imports System.Windows.Forms
Namespace vellaLix.UI
''' <summary>
''' Dialog to take the password as input.
''' </summary>
Partial Public Class PasswordDialog


    ''' <summary>
    ''' Stays Nothing until a dialog is confirmed with OK.
    ''' </summary>
    Private _passcode As String = Nothing
    Private _ok As Boolean

    Public Sub New()
        InitializeComponent()
        Me.Icon = My.Resources.bpa

    End Sub

    Public ReadOnly Property Passcode As String
        Get
            Return _passcode
        End Get
    End Property

    Public Overloads Function ShowDialog() As DialogResult
        Me.PasscodeTextEdit.Text = ""
        MyBase.ShowDialog()
        If (_ok) Then
            _passcode = Me.PasscodeTextEdit.Text
            Return Windows.Forms.DialogResult.OK
        Else
            Return Windows.Forms.DialogResult.Cancel
        End If
    End Function

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        _ok = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub PasswordDialog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
End Namespace
