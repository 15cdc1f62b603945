' Fetches the auth group list over a certificate-authenticated GET and returns the raw response
' text. AuthGroupReportData holds the base URL and certificate used for the request. Its status,
' items, total and offset properties, with the Item and Provider types, describe the list shape,
' but GetReport does not fill them.
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json
Namespace Reports
<DevExpress.Xpo.NonPersistent>
Public Class AuthGroupReportData
    Public Sub New(lbaseURL As String, lCertificate As X509Certificate)
        Me.baseURL = lbaseURL
        Me.cert = lCertificate
    End Sub

    ''' <summary>
    ''' JsonIgnore keeps the certificate and URL out of any JSON made from this object.
    ''' </summary>
    <JsonIgnore>
    Public Property cert As X509Certificate

    <JsonIgnore>
    Public Property baseURL As String

    ''' <summary>
    ''' Failures are returned as text beginning "ERROR:" rather than thrown, so callers must check
    ''' for that prefix. A missing certificate is caught by the first block before any request is
    ''' made.
    ''' </summary>
    Public Function GetReport() As String
        Try
            If IsNothing(Me.cert) Then Throw New CertificateNotFoundError

        Catch ex As Exception
            Return "ERROR: Certificate not found"
        End Try
        Try

            Dim jsonSettings = New JsonSerializerSettings
            jsonSettings.NullValueHandling = NullValueHandling.Ignore
            Dim jsonContent As String = JsonConvert.SerializeObject(Me, Formatting.Indented, jsonSettings)
            ' The path is appended directly, so baseURL must end with "/". An HTTP error body
            ' comes back from WebGET as ordinary text.
            Return WebMethods.WebGET(Me.baseURL + "auth_group/list", Me.cert)

        Catch ex As Exception
            Return "ERROR: Add Provider Error" & vbNewLine & ex.Message
        End Try
    End Function


    Public Property status As String
    Public Property items As List(Of Item)
    Public Property total As Integer
    Public Property offset As Integer
End Class

<DevExpress.Xpo.NonPersistent>
Public Class Item
    Public Property id As Integer
    Public Property minorID As String
    Public Property keystore As String
    Public Property name As String
    ''' <summary>
    ''' Lists each provider attached to the group, with its own active flag.
    ''' </summary>
    Public Property providers As List(Of Provider)
    Public Property active As Boolean
End Class

<DevExpress.Xpo.NonPersistent>
Public Class Provider
    Public Property providerNumber As String
    Public Property name As String
    Public Property active As Boolean
End Class
End Namespace
