' Sets up the user options panel: the constructor wires a presenter to this control and limits
' permission editing by the current user's rights, and a helper keeps the user ABN field in step
' with the business ABN checkbox.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports vellaLix.BelteZa
Imports MPData
Imports vellaLix.MPSync
Imports vellaLix.MPGCal
Imports vellaLix.MPXero
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.PelvaRio
Imports vellaLix.TelriRa

Namespace vellaLix.UI
Partial Public Class Options_Users
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IUsers, IOptionsBase

    Dim _isLoaded As Boolean = False

    Public Sub New(ByVal DesignMode As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _designMode = DesignMode
        ' The presenter gets this control as its view and is initialised straight away.
        UsersPresenter = New UsersPresenter(Me)
        UsersPresenter.Init()

        AddHandler UserPasswordTextEdit.TextChanged, AddressOf UserPasswordTextEdit_TextChanged
        ' Users without the ChangeUserSecurity permission see the permissions group disabled.
        lgrpPermissions.Enabled = Data.PermissionsManager.HasPermission(Data.Enums.SecurityPermissions.ChangeUserSecurity)
    End Sub
    
    Private Sub ABNControlUpdate()
        ' A checked business ABN box locks the user's own ABN field, and unchecking it enables the
        ' field again.
        txtUserABN.Enabled = Not chkUseBusinessABN.Checked
    End Sub
   
End Class
End Namespace
