''' <summary>
''' The login of an SMS gateway account.
''' </summary>
Public Interface ISMS
    ReadOnly Property Username As String
    ReadOnly Property Password As String
End Interface

''' <summary>
''' One SMS gateway: balance, sending, delivery results and replies.
''' </summary>
Public Interface ISMSInfo

    Property APIID As String
    Property Username As String
    Property Password As String
    Property SMSFrom As String
    Property UserInfo As String

    Function QueryBalance() As String
    Function SufficientBalance() As Boolean
    Function SendMsg(ByVal message As String, ByVal mobileNumber As String, ByVal fromNumber As String, Optional ByVal replyOption As Integer = -1) As String
    Function QueryMsgResult(ByVal sMSMsgID As String) As String
    Function QuerySMSReplies() As String

End Interface
