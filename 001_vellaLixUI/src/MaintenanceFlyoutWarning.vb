Imports DevExpress.Utils

Namespace vellaLix.UI
''' <summary>
''' The notice shown over a maintenance list when the user may look at its records but not change them.
''' </summary>
Public Class MaintenanceFlyoutWarning

    Public Sub New()
        InitializeComponent()
    End Sub

    Private WithEvents tmr As Timer

    Private Sub FlyoutPanel1_Shown(sender As Object, e As EventArgs) Handles FlyoutPanel1.Shown
        tmr = New Timer()
        ' The notice hides itself after three seconds.
        tmr.Interval = 3000
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(sender As System.Object, e As System.EventArgs) Handles tmr.Tick
        tmr.Stop()
        tmr = Nothing
        FlyoutPanel1.HidePopup()
    End Sub

End Class
End Namespace
