Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' ISMSInfo over the MessageMedia REST API (JSON over HTTPS, basic authentication with the
''' account's API key as Username and secret as Password).
''' </summary>
Partial Public Class SMSInfoMessageMedia
    Implements ISMSInfo

    Private Const strBaseURL As String = "https://api.messagemedia.com/v1/"

    Public Sub New()
    End Sub

    Public Sub New(ByVal SMS As ISMS)
        Username = SMS.Username
        Password = SMS.Password
    End Sub

    Public Property APIID As String Implements ISMSInfo.APIID
    Public Property Username As String Implements ISMSInfo.Username
    Public Property Password As String Implements ISMSInfo.Password
    Public Property SMSFrom As String Implements ISMSInfo.SMSFrom
    ''' <summary>
    ''' The id the gateway gave the last message sent.
    ''' </summary>
    Public Property UserInfo As String Implements ISMSInfo.UserInfo

    ''' <summary>
    ''' The account's remaining credit as the gateway reports it (the "balance" of the reply).
    ''' </summary>
    Public Function QueryBalance() As String Implements ISMSInfo.QueryBalance
        Dim reply = Request("GET", "account/balance", Nothing)
        Dim balance = JsonValue(reply, "balance")
        Return If(balance, reply)
    End Function

    Public Function SufficientBalance() As Boolean Implements ISMSInfo.SufficientBalance
        Dim bal As Double
        Return Double.TryParse(QueryBalance(), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, bal) AndAlso bal > 0
    End Function

    ''' <summary>
    ''' Sends one message; gives the gateway's message id, or "ERR " and the reply when refused.
    ''' A reply option of -1 sends from fromNumber (no replies), otherwise from the shared number.
    ''' </summary>
    Public Function SendMsg(ByVal message As String, ByVal mobileNumber As String, ByVal fromNumber As String, Optional ByVal replyOption As Integer = -1) As String Implements ISMSInfo.SendMsg
        Dim number = mobileNumber.Replace(" ", "").Replace("*", "")
        Dim body As New StringBuilder("{""messages"":[{""content"":" & JsonString(message) & ",""destination_number"":" & JsonString(number))
        If replyOption = -1 AndAlso Not String.IsNullOrEmpty(fromNumber) Then body.Append(",""source_number"":" & JsonString(fromNumber))
        body.Append(",""delivery_report"":true}]}")
        Dim reply As String
        Try
            reply = Request("POST", "messages", body.ToString())
        Catch ex As WebException
            Return "ERR " & ex.Message
        End Try
        Dim id = JsonValue(reply, "message_id")
        If id Is Nothing Then Return "ERR " & reply
        UserInfo = id
        Return id
    End Function

    ''' <summary>
    ''' The delivery status of a message ("delivered", "failed" …).
    ''' </summary>
    Public Function QueryMsgResult(ByVal sMSMsgID As String) As String Implements ISMSInfo.QueryMsgResult
        Dim reply = Request("GET", "messages/" & Uri.EscapeDataString(sMSMsgID), Nothing)
        Return If(JsonValue(reply, "status"), reply)
    End Function

    ''' <summary>
    ''' The replies not yet confirmed, as the gateway returns them (JSON).
    ''' </summary>
    Public Function QuerySMSReplies() As String Implements ISMSInfo.QuerySMSReplies
        Return Request("GET", "replies", Nothing)
    End Function

    Private Function Request(ByVal method As String, ByVal path As String, ByVal body As String) As String
        Dim req = CType(WebRequest.Create(strBaseURL & path), HttpWebRequest)
        req.Method = method
        req.Accept = "application/json"
        req.Headers(HttpRequestHeader.Authorization) = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(Username & ":" & Password))
        If body IsNot Nothing Then
            req.ContentType = "application/json"
            Dim bytes = Encoding.UTF8.GetBytes(body)
            Using s = req.GetRequestStream()
                s.Write(bytes, 0, bytes.Length)
            End Using
        End If
        Try
            Using res = req.GetResponse(), reader As New StreamReader(res.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        Catch ex As WebException When ex.Response IsNot Nothing
            Using reader As New StreamReader(ex.Response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        End Try
    End Function

    Private Shared Function JsonString(ByVal text As String) As String
        Dim sb As New StringBuilder("""")
        For Each c As Char In If(text, "")
            Select Case c
                Case """"c : sb.Append("\""")
                Case "\"c : sb.Append("\\")
                Case ControlChars.Cr : sb.Append("\r")
                Case ControlChars.Lf : sb.Append("\n")
                Case ControlChars.Tab : sb.Append("\t")
                Case Else
                    If AscW(c) < 32 Then sb.Append("\u" & AscW(c).ToString("x4")) Else sb.Append(c)
            End Select
        Next
        Return sb.Append("""").ToString()
    End Function

    ''' <summary>
    ''' The first value of a member in a JSON reply (string or number), or Nothing.
    ''' </summary>
    Private Shared Function JsonValue(ByVal json As String, ByVal name As String) As String
        Dim m = Regex.Match(If(json, ""), """" & Regex.Escape(name) & """\s*:\s*(""(?<s>(?:[^""\\]|\\.)*)""|(?<n>-?[0-9.]+))")
        If Not m.Success Then Return Nothing
        Return If(m.Groups("s").Success, Regex.Unescape(m.Groups("s").Value), m.Groups("n").Value)
    End Function

End Class
