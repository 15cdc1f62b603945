Namespace vellaLix.UI
Partial Class InvoiceTemplate
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
End Namespace
