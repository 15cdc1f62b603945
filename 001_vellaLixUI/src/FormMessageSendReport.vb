Namespace vellaLix.UI
Public Class FormMessageSendReport
    ''' <summary>
    ''' Shows the message read-only; OK closes with DialogResult.OK.
    ''' </summary>
    Public Sub New(Message As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.meMessage.Text = Message

    End Sub
End Class
End Namespace
