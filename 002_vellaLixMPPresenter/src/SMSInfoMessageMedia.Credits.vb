''' <summary>
''' Redeeming an SMS credit key (OptionsSMSCredit): the provider's credit-key service says what a key is
''' worth, whether it is genuine and which clinic it was issued to; a redeemed key is remembered so that
''' it is used once only.
''' </summary>
Partial Public Class SMSInfoMessageMedia

    Private Const UsedCreditCodesOption As String = "SMSCreditCodesUsed"

    Public Function GetCreditsFromSMSKey(ByVal key As String) As Integer
        Return SMSCredit.CreditService.CreditsOf(key)
    End Function

    Public Function ValidateSMSKey(ByVal key As String) As Boolean
        Return SMSCredit.CreditService.IsValid(key)
    End Function

    Public Function GetClinicIdFromSMSKey(ByVal key As String) As String
        Return SMSCredit.CreditService.ClinicOf(key)
    End Function

    ''' <summary>
    ''' False when the key has been redeemed before; otherwise it is added to the used keys.
    ''' </summary>
    Public Function SaveSMSCreditCode(ByVal key As String) As Boolean
        Dim used As String = CalteBex.Config.getDBOptionValue(UsedCreditCodesOption, "")
        If used.Split(";"c).Contains(key) Then Return False
        CalteBex.Config.setDBOptionValue(UsedCreditCodesOption, If(used = "", key, used & ";" & key))
        Return True
    End Function

End Class
