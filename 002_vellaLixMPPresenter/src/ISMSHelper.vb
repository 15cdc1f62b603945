''' <summary>
''' The SMS provider chosen in the settings, with its login and reply option (the program's
''' SMSHelper), as uSMS sends through it.
''' </summary>
Public Interface ISMSHelper

    Property Provider() As ApplicationEnums.SMSProvider
    Property ReplyOption() As Integer
    Property CountryID() As String
    ReadOnly Property SMSUsername() As String
    ReadOnly Property SMSPassword() As String
    Function SMSDetailsEntered() As Boolean

End Interface
