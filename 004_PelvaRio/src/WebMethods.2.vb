' Calls the claiming service's whoami endpoint with a certificate and turns the JSON reply into
' readable vendor and auth group lines.
Imports System.Security.Cryptography.X509Certificates
''' <summary>
''' Asks the claiming service who the given certificate belongs to (its vendor and auth group).
''' </summary>
Partial Public Class WebMethods
    Public Shared Function WhoAmI(ByVal cert As X509Certificate) As String
        If IsNothing(cert) Then Return "Certificate not found"
        Dim sReply As String = ""
        Try
            ' The API version replaces {0} in the base address, and "whoami" is appended.
            sReply = WebGET(String.Format(Main.BaseURLSetting, Main.APIVersion) & "whoami", cert)
            Dim vendorinfo As ClaimingComAu.RootObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingComAu.RootObject)(sReply)
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Vendor Id: " & vendorinfo.vendor.id)
            sb.AppendLine("Vendor Name: " & vendorinfo.vendor.name)
            If Not IsNothing(vendorinfo.authGroup) Then
                sb.AppendLine("AuthGroup Id: " & vendorinfo.authGroup.id)
                sb.AppendLine("AuthGroup Name: " & vendorinfo.authGroup.name)
            End If
            Return sb.ToString
        Catch ex As Exception
            ' On any failure, including a reply that is not the expected JSON, the raw reply is
            ' returned. It stays empty when the request itself failed.
            Return sReply
        End Try
    End Function
End Class
