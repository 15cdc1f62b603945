' Turns a MedicareAuthGroup into an auth-group JSON body and posts it, with the client
' certificate, to baseURL followed by auth_group/add or auth_group/update. The constructor
' supplies the base URL and certificate, and JsonIgnore keeps both out of the body, so only id,
' minorID, name and active are sent. Both methods report failure as a string beginning with ERROR:
' instead of throwing.
Imports Newtonsoft.Json

Namespace ClaimingComAu
    Public Class AuthGroup
        Public Sub New(lbaseURL As String, lCertificate As Security.Cryptography.X509Certificates.X509Certificate)
            baseURL = lbaseURL
            Cert = lCertificate
        End Sub
        ''' <summary>
        ''' ID of AuthGroup
        ''' </summary>
        Public Property id As Integer
        Public Property minorID As String
        ''' <summary>
        ''' Description of the Auth Group.
        ''' </summary>
        Public Property name As String
        ''' <summary>
        ''' A Boolean indicating whether the AuthGroup is active (i.e. usable for online claiming messaging).
        ''' </summary>
        Public Property active As Boolean
        <JsonIgnore()> Public Property Cert As Security.Cryptography.X509Certificates.X509Certificate
        <JsonIgnore()> Public Property baseURL As String

        Public Function Add(mag As vellaLix.Data.MedicareAuthGroup) As String
            ' Throwing and catching here turns a Nothing certificate into a fixed error string,
            ' returned before any property is overwritten.
            Try
                If IsNothing(Cert) Then
                    Throw New CertificateNotFoundError
                End If
            Catch ex As Exception
                Return "ERROR: Certificate not found"
            End Try
            Try
                minorID = mag.MinorId
                name = mag.AuthGroupName
                active = mag.AuthGroupActive
                ' id and active are value types, so NullValueHandling.Ignore never drops them. Add
                ' leaves id unchanged, so on a new instance the body carries id 0, while a Nothing
                ' minorID or name is left out.
                Dim rawData As String = JsonConvert.SerializeObject(Me, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore})
                ' baseURL is used as a prefix with no separator added, so it must already end
                ' where auth_group/add begins.
                Return WebMethods.POST(String.Format(baseURL & "{0}", "auth_group/add"), rawData, Cert)
            Catch ex As Exception
                Return "ERROR: Add AuthGroup Error" + vbNewLine + ex.Message
            End Try
        End Function

        Public Function Update(mag As vellaLix.Data.MedicareAuthGroup) As String
            Try
                If IsNothing(Cert) Then
                    Throw New CertificateNotFoundError
                End If
            Catch ex As Exception
                Return "ERROR: Certificate not found"
            End Try
            Try
                id = mag.AuthGroupId
                minorID = mag.MinorId
                name = mag.AuthGroupName
                active = mag.AuthGroupActive
                Dim rawData As String = JsonConvert.SerializeObject(Me, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore})
                Return WebMethods.POST(String.Format(baseURL & "{0}", "auth_group/update"), rawData, Cert)
            Catch ex As Exception
                Return "ERROR: Add AuthGroup Error" + vbNewLine + ex.Message
            End Try
        End Function

    End Class
End Namespace
