Namespace vellaLix.UI
Partial Class ReferrersView
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
End Namespace
