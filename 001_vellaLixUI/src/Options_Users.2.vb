Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class Options_Users
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
End Namespace
