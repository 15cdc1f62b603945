Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter of the Certificates options page: the claiming access method and the Medicare licence
''' are practice options (options_ rows ClaimingComAccessMethod and MedicareLicense, as
''' vellaLix.Data.Utils reads them); the licence is kept as imported, still encrypted.
''' </summary>
Partial Public Class Options_CertificatesPresenter

    Private Const OPTION_ACCESS_METHOD As String = "ClaimingComAccessMethod"
    Private Const OPTION_MEDICARE_LICENSE As String = "MedicareLicense"

    Private _view As IOptions_Certificates

    Public Sub New(ByVal view As IOptions_Certificates)
        _view = view
        _view.MedicareLicenseText = Utils.GetMedicareLicense()
        _view.ClaimingComAccessMethod = Utils.GetClaimingComAccessMethod()
    End Sub

    Public Sub SetClaimingComAccessMethod(ByVal accessMethod As String)
        Config.setDBOptionValue(OPTION_ACCESS_METHOD, If(accessMethod, String.Empty))
    End Sub

    Public Sub SetMedicareLicense(ByVal licenseText As String)
        Config.setDBOptionValue(OPTION_MEDICARE_LICENSE, If(licenseText, String.Empty))
    End Sub

End Class
