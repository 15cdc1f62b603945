Namespace vellaLix.UI
''' <summary>
''' The payment receipt that PaymentHelper fills for one payment; a layout file chosen in Options
''' (MPS.PaymentTemplate) may replace this default one through LoadLayout.
''' </summary>
Public Class PaymentTemplate

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
