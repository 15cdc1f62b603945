#Region " Imports "

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices
Imports vellaLix.MPPresenter

#End Region

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
End Namespace
