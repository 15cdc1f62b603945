Namespace vellaLix.UI
Partial Class InvoiceTemplate
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
