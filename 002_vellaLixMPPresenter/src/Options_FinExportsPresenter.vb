Imports CalteBex

''' <summary>
''' Presenter of the Financial Exports options page: each value is a practice option (options_),
''' shown when the page opens and stored as soon as it is edited.
''' </summary>
Public Class Options_FinExportsPresenter

    Private Const OPTION_MYOB_DEPOSIT_ACCOUNT As String = "MYOBDepositAccount"
    Private Const OPTION_XERO_API_KEY As String = "XeroAPIKey"
    Private Const OPTION_XERO_DEPOSIT_ACCOUNT As String = "XeroDepositAccount"

    Private _view As IOptions_FinExports

    Public Sub New(ByVal view As IOptions_FinExports)
        _view = view
        _view.MYOBDepositAccNo = Config.getDBOptionValue(OPTION_MYOB_DEPOSIT_ACCOUNT, "")
        _view.XeroAPIKey = Config.getDBOptionValue(OPTION_XERO_API_KEY, "")
        _view.XeroDepositAccNo = Config.getDBOptionValue(OPTION_XERO_DEPOSIT_ACCOUNT, "")
    End Sub

    Public Sub SetMYOBDepositAccNo(ByVal accountNumber As String)
        Config.setDBOptionValue(OPTION_MYOB_DEPOSIT_ACCOUNT, If(accountNumber, String.Empty))
    End Sub

    Public Sub SetXeroAPIKey(ByVal apiKey As String)
        Config.setDBOptionValue(OPTION_XERO_API_KEY, If(apiKey, String.Empty))
    End Sub

    Public Sub SetXeroDepositAccNo(ByVal accountNumber As String)
        Config.setDBOptionValue(OPTION_XERO_DEPOSIT_ACCOUNT, If(accountNumber, String.Empty))
    End Sub

End Class
