' Shared helpers that send a request with a client certificate and return the response body as
' text. POST sends a UTF-8 JSON body, while WebGET sends none. Both catch WebException and return
' the error response's body in place of a result. Because of this, a returned string alone does
' not show whether the server reported success or an HTTP error.
Imports Newtonsoft.Json
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Public Class WebMethods
    Public Shared Function POST(url As String, jsonContent As String, cert As X509Certificate) As String
        Dim request = DirectCast(WebRequest.Create(url), HttpWebRequest)
        ' The certificate is offered for TLS client authentication on this request.
        request.ClientCertificates.Add(cert)
        request.Method = "POST"
        ' ContentLength must be the UTF-8 byte count, not the character count; "é" is one
        ' character but two bytes.
        Dim byteArray = New UTF8Encoding().GetBytes(jsonContent)
        request.ContentLength = byteArray.Length
        request.ContentType = "application/json"

        ' The body is written and the stream closed before GetResponse. A failure here happens
        ' outside the Try and propagates to the caller.
        Using dataStream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
        End Using

        Try
            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                Dim dataLength = response.ContentLength
                Using reader = New StreamReader(response.GetResponseStream())
                    Dim responseFromServer = reader.ReadToEnd()
                    Return responseFromServer
                End Using
            End Using
        Catch webEx As WebException
            ' An HTTP error status raises WebException, and the server's error body is read and
            ' returned like a normal response.
            Using errorResponse = webEx.Response.GetResponseStream()
                Dim reader = New StreamReader(errorResponse)
                Dim responseFromServer = reader.ReadToEnd()
                Return responseFromServer
            End Using
        End Try

    End Function
    ''' <summary>
    ''' Same flow as POST without a request body. Error-status bodies are returned as text.
    ''' </summary>
    Public Shared Function WebGET(url As String, cert As X509Certificate) As String
        Dim request = DirectCast(WebRequest.Create(url), HttpWebRequest)
        request.ClientCertificates.Add(cert)
        request.Method = "GET"
        Try
            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                Dim dataLength = response.ContentLength
                Using reader = New StreamReader(response.GetResponseStream())
                    Dim responseFromServer = reader.ReadToEnd()
                    Return responseFromServer
                End Using
            End Using
        Catch webEx As WebException
            Using errorResponse = webEx.Response.GetResponseStream()
                Dim reader = New StreamReader(errorResponse)
                Dim responseFromServer = reader.ReadToEnd()
                Return responseFromServer
            End Using
        End Try
    End Function
End Class
