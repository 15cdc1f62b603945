' Shows a warning message in a flyout panel that forces itself to the front and hides again after
' three seconds.
Imports DevExpress.Utils

Namespace vellaLix.UI
Public Class ReportFlyoutWarning

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub New(message As String)
        Me.New()
        SetMessage(message)
    End Sub

    Private WithEvents tmr As Timer

    Private Sub FlyoutPanel1_Shown(sender As Object, e As FlyoutPanelEventArgs) Handles FlyoutPanel1.Shown
        tmr = New Timer()
        tmr.Interval = 3000
        tmr.Start()
        CType(FlyoutPanel1.FlyoutPanelState.Form, Form).TopMost = True    'This forces the Flyout to the front
    End Sub

    Private Sub tmr_Tick(sender As System.Object, e As System.EventArgs) Handles tmr.Tick
        ' Assigning Nothing to the WithEvents field detaches its Tick handler, so the popup is
        ' hidden only once.
        tmr = Nothing
        FlyoutPanel1.HidePopup()
    End Sub


    Public Sub SetMessage(ByVal newMessage As String)
        Me.LabelControl2.Text = newMessage
    End Sub
End Class
End Namespace
