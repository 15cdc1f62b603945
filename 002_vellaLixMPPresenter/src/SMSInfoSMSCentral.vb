' Implements ISMSInfo against an HTTP SMS gateway: sending messages, checking delivery status,
' reading the account balance and collecting replies. The username and password come from the ISMS
' passed to the constructor and are placed in the balance, status and send query strings. SendMsg
' tags each message with a new username|guid reference and keeps the guid in UserInfo.
' QueryMsgResult sends the same username|id pair to the status endpoint and maps the returned
' statuses to short codes. RequestForResponse posts to the gateway and returns the body even for
' HTTP errors, while RequestForResponseMP sends a plain request for replies and trims the reply
' text.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports vellaLix.MPHL7.SMSCentralXML
Imports CalteBex

Public Class SMSInfoSMSCentral
    Implements ISMSInfo

    ''' <summary>
    ''' {0} takes a complete query string, such as a formatted strGetCredit or strSend.
    ''' </summary>
    Private Const strBaseHTTPString As String = "https://my.smscentral.com.au/api/v3.2?{0}"

    Private Const strGetCredit As String = "USERNAME={0}&PASSWORD={1}&ACTION=balance"

    Private Const strQueryResult As String = "https://my.smscentral.com.au/api/v3.2/checkstatus?USERNAME={0}&PASSWORD={1}&REFERENCE={2}"
    Private Const strQuerySMSReplies As String = "https://replies.example/default.aspx?chkreply=1&username={0}"

    ''' <summary>
    ''' The placeholders in order are username, password, reference, recipient, escaped message text
    ''' and sender.
    ''' </summary>
    Private Const strSend As String = "USERNAME={0}&PASSWORD={1}&ACTION=send" & "&REFERENCE={2}&RECIPIENT={3}&MESSAGE_TEXT={4}&ORIGINATOR={5}"
    Private Const strSet_ReplyCollected As String = "https://replies.example/default.aspx?replyId={0}&username={1}"

    Private _APIID As String
    Private _Password As String
    Private _smsFROM As String
    Private _UserInfo As String
    Private _Username As String

    ''' <summary>
    ''' Only the username and password are copied; APIID and smsFROM stay Nothing until they are
    ''' set.
    ''' </summary>
    Public Sub New(ByVal SMS As ISMS)
        _Password = SMS.Password
        _Username = SMS.Username
    End Sub

    Private Sub New()

    End Sub

    Public Function QueryBalance() As String Implements ISMSInfo.QueryBalance
        ' The reply is parsed as XML before it is inspected, so a reply that is not XML throws
        ' here, which SufficientBalance turns into False.
        Dim uri As Uri = New Uri(String.Format(strBaseHTTPString, String.Format(strGetCredit, _Username, _Password)))
        Dim rslt As String = RequestForResponse(uri)

        Dim rsltXml = New XmlDocument()
        rsltXml.LoadXml(rslt)
        ' Contains checks the raw text, so the balance branch wins when both words appear. A reply
        ' with neither word is returned exactly as received.
        If rslt.Contains("balance") Then
            rslt = rsltXml.GetElementsByTagName("balance")(0).InnerText
        ElseIf rslt.Contains("error") Then
            rslt = rsltXml.GetElementsByTagName("errormessage")(0).InnerText
        End If

        Return rslt
    End Function
    Public Property APIID As String Implements ISMSInfo.APIID
        Get
            Return _APIID
        End Get
        Set(ByVal value As String)
            _APIID = value
        End Set
    End Property
    Public Property Password As String Implements ISMSInfo.Password
        Get
            Return _Password
        End Get
        Set(ByVal value As String)
            _Password = value
        End Set
    End Property
    Public Function QueryMsgResult(ByVal sMSMsgID As String) As String Implements ISMSInfo.QueryMsgResult
        ' The reference must take the same username|id form that SendMsg built, where id is the
        ' GUID that SendMsg returned.
        Dim uri As Uri = New Uri(String.Format(strQueryResult, _Username, _Password, String.Format("{0}|{1}", _Username, sMSMsgID)))
        Dim rslt As String = RequestForResponse(uri)

        rslt = GetReturnCode(rslt)

        Return rslt

    End Function

    Public Function QuerySMSReplies() As String Implements ISMSInfo.QuerySMSReplies
        Dim uri As Uri = New Uri(String.Format(strQuerySMSReplies, _Username))
        Dim rslt As String = RequestForResponseMP(uri)

        Return rslt
    End Function


    Public Function SendMsg(ByVal message As String, ByVal mobileNumber As String, ByVal fromNumber As String, Optional ByVal replyOption As Integer = -1) As String Implements ISMSInfo.SendMsg
        ' UserInfo is overwritten on each send, so it only ever holds the GUID of the latest
        ' message.
        _UserInfo = Guid.NewGuid.ToString()
        Dim reference As String
        reference = String.Format("{0}|{1}", _username, _UserInfo)

        Dim encodedMsg As String = System.Uri.EscapeDataString(message)
        Dim fromNo As String
        ' A replyOption of -1 sends from fromNumber; any other value uses the sender value shared
        ' instead.
        If replyOption = -1 Then
            fromNo = fromNumber
        Else
            fromNo = "shared"
        End If

        '== Readjust phone numbers so it can be sent properly to the server
        If mobileNumber.StartsWith("0") Then
            mobileNumber = Mid(mobileNumber, 2)
        End If

        Dim countryCode As String = getDBOptionValue("CountryCode", "")
        If mobileNumber.StartsWith(countryCode) = False Then
            mobileNumber = countryCode & mobileNumber
        End If

        mobileNumber = Replace(mobileNumber, " ", "")
        mobileNumber = Replace(mobileNumber, "*", "")

        Dim uri As Uri = New Uri(String.Format(strBaseHTTPString, String.Format(strSend, Username, Password, reference, mobileNumber, encodedMsg, fromNo)))
        Dim SMSMsgId As String

        If IsNothing(uri) = True Then
            SMSMsgId = ""
        Else

            Dim rslt As String = RequestForResponse(uri)
            ' Only a reply body of exactly 0 counts as success. In that case the caller gets the
            ' GUID part of the reference; otherwise it gets the raw reply prefixed with ERR.
            If rslt.Equals("0") = True Then
                SMSMsgId = _UserInfo
            Else
                SMSMsgId = "ERR " & rslt
            End If
        End If
        Return SMSMsgId
    End Function

    Public Property smsFROM As String Implements ISMSInfo.SMSFrom
        Get
            Return _smsFROM
        End Get
        Set(ByVal value As String)
            _smsFROM = value
        End Set
    End Property

    ''' <summary>
    ''' Any failure yields False, whether an unreachable gateway, a reply that is not XML, an error
    ''' message or a non-numeric value; a balance of 0 or less also yields False.
    ''' </summary>
    Public Function SufficientBalance() As Boolean Implements ISMSInfo.SufficientBalance
        Dim bal As Double
        Try

            bal = CDbl(QueryBalance)
            If bal > 0.0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    Public Property UserInfo As String Implements ISMSInfo.UserInfo
        Get
            Return _UserInfo
        End Get
        Set(ByVal value As String)
            _UserInfo = value
        End Set
    End Property
    Public Property Username As String Implements ISMSInfo.Username
        Get
            Return _Username
        End Get
        Set(ByVal value As String)
            _Username = value
        End Set
    End Property

    ''' <summary>
    ''' Sends the query as a POST with no body. HTTP error statuses raise a WebException, and the
    ''' response body carried by that exception is returned like a normal reply.
    ''' </summary>
    Private Function RequestForResponse(ByVal url As Uri) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        request.Method = "POST"
        Try
            Using res As HttpWebResponse = request.GetResponse()
                Dim contentLength As Long = res.ContentLength

                Dim reader As StreamReader = New StreamReader(res.GetResponseStream())
                Dim rslt As String = reader.ReadToEnd()
                Return rslt
            End Using
        Catch ex As WebException
            ' Without a response (the gateway could not be reached) the error's own text is returned.
            If ex.Response Is Nothing Then Return ex.Message
            Using stream As Stream = ex.Response.GetResponseStream()
                Dim rslt As String = New StreamReader(stream).ReadToEnd()
                Return rslt
            End Using
        End Try
    End Function

    ''' <summary>
    ''' Uses the default request method and UTF-8 decoding, and any exception yields an empty
    ''' string. A reply that contains CREDITS is cut to the text just after its last colon, minus
    ''' its final character. A reply that starts with OK: is reduced to the part after the last
    ''' colon of its last space-separated word; for example, OK: id abc:42 becomes 42.
    ''' </summary>
    Private Shared Function RequestForResponseMP(ByVal url As Uri) As String
        Dim request As WebRequest = WebRequest.Create(url)
        Try

            Dim res As WebResponse = request.GetResponse()

            request = Nothing

            Dim dataStream As Stream = res.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(dataStream, Encoding.UTF8)
            Dim rslt As String = reader.ReadToEnd()
            If rslt.Contains("CREDITS") Then
                Dim index As Integer = rslt.LastIndexOf(":") + 2
                rslt = Strings.Mid(rslt, index, Len(rslt) - index)
            End If
            If rslt.StartsWith("OK:") = True Then
                Dim evremessage() As String = rslt.Split(" ")
                Dim index As Integer = evremessage.Length - 1
                Dim finalpart() As String = evremessage(index).Split(":")
                index = finalpart.Length - 1
                rslt = finalpart(index)
            End If
            Return rslt
        Catch ex As Exception
            request = Nothing
            Return String.Empty
        End Try

    End Function
    ''' <summary>
    ''' Each status element overwrites ReturnCode, so the code of the last status in the reply wins.
    ''' Matching ignores case through ToUpper, an unlisted status text gives ERR, and a reply with
    ''' no status element gives an empty string.
    ''' </summary>
    Private Function GetReturnCode(ByVal rslt As String) As String
        '== Explanation of odd code below: If the SMS is deliverd, there will be 3 status messages. We need to match the important one (DELIVRD) with the others.
        '== For example, we find a DELIVRD message in a group of 3 messages. The other two are 0 - Immediate message of delivery time = 4 and 1 -Immediate message deal status = 0, which can pop up and un-match a DELIVRD message.
        '== That's why we need three statuses to correctly work with each text (or SMS) message.


        Dim rsltXml = New XmlDocument()
        rsltXml.LoadXml(rslt)

        Dim rsltNodeList = rsltXml.GetElementsByTagName("status")


        Dim ReturnCode As String = ""

        For Each status As XmlNode In rsltNodeList
            Select Case status.InnerText.ToUpper
                Case "DELIVRD"
                    ReturnCode = "004"
                Case "ACCEPTD"
                    ReturnCode = "003"
                Case "EXPIRED"
                    ReturnCode = "010"
                Case "UNDELIV"
                    ReturnCode = "007"
                Case "ENROUTE" '== new SMSCentral statuses
                    ReturnCode = "002"
                Case Else
                    ReturnCode = "ERR"
            End Select
        Next
        Return ReturnCode
    End Function

End Class
