Namespace vellaLix.UI
''' <summary>
''' The wait form that SplashScreenManager shows over the main window while a long task runs; its
''' description is the text given to MainForm.ShowNewWaitDialog.
''' </summary>
Public Class NewWaitForm

    Sub New()
        InitializeComponent()
        Me.ShowOnTopMode = True
    End Sub

    Public Overrides Sub SetCaption(ByVal caption As String)
        MyBase.SetCaption(caption)
        Me.Text = caption
    End Sub

End Class
End Namespace
