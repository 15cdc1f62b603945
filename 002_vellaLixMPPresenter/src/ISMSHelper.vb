''' <summary>
''' The SMS gateway a view sends through: provider, login, reply option and country.
''' </summary>
Public Interface ISMSHelper

    Property CountryID As String
    Property Provider As ApplicationEnums.SMSProvider
    Property ReplyOption As Integer
    ReadOnly Property SMSUsername As String
    ReadOnly Property SMSPassword As String
    Function SMSDetailsEntered() As Boolean

End Interface
