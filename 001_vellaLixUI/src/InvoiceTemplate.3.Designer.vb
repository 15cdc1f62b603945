Namespace vellaLix.UI
Partial Public Class InvoiceTemplate
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
End Namespace
