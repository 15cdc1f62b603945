' Maps a ProviderDetails record onto this object's properties, serializes it to indented JSON
' without null values, and posts it with the client certificate to provider/add or
' provider/update, passing the auth group id as a query parameter. Add and Update share the same
' mapping and differ only in that path. A missing certificate, or any exception while mapping or
' posting, comes back as a string starting with ERROR: rather than being thrown.
Imports Newtonsoft.Json

Namespace ClaimingComAu
Public Class Provider
    Public Sub New(lbaseURL As String, lCertificate As Security.Cryptography.X509Certificates.X509Certificate)
        Me.baseURL = lbaseURL
        Me.cert = lCertificate
    End Sub
    <JsonIgnore()> Public Property cert As Security.Cryptography.X509Certificates.X509Certificate
    <JsonIgnore()> Public Property baseURL As String
    Public Property providerNumber As String
    '''<summary>
    ''' Used to provide the name of the specified Provider.
    ''' </summary>
    Public Property name As String
    '''<summary>
    ''' Boolean property used simply to identify whether the Provider (/SubGroup) is “Active” within the Medicare team’s internal systems.
    ''' </summary>
    Public Property active As Boolean
    Public Property address1 As String
    Public Property address2 As String
    Public Property suburb As String
    Public Property postcode As String
    Public Property state As String

    Public Function Add(pd As vellaLix.Data.ProviderDetails) As String
        Try
            If IsNothing(cert) Then
                Throw New CertificateNotFoundError
            End If
        Catch ex As Exception
            Return "ERROR: Certificate not found"
        End Try
        Try
            providerNumber = pd.ProviderNumber
            ' The name is taken from the linked user rather than from the provider record. A
            ' Nothing User, Location or MedicareAuthGroup raises an exception that the Catch below
            ' turns into error text.
            name = pd.User.UserFirstLastName
            active = pd.Active

            address1 = pd.Location.LocationAddressLine1
            address2 = pd.Location.LocationAddressLine2
            ' Without a postcode, suburb, postcode and state become empty strings instead of
            ' Nothing. They then still appear in the JSON as empty values rather than being left
            ' out by NullValueHandling.Ignore.
            If Not IsNothing(pd.Location.Postcode) Then
                suburb = pd.Location.Postcode.Suburb
                postcode = pd.Location.Postcode.Postcode_
                state = pd.Location.Postcode.StateText
            Else
                suburb = ""
                postcode = ""
                state = ""
            End If

            Dim rawData As String = JsonConvert.SerializeObject(Me, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore})
            ' For AuthGroupId 42 the appended path is provider/add?auth_group=42, so the group
            ' travels in the query string, not in the body.
            Return WebMethods.POST(String.Format(baseURL & "{0}", String.Format("provider/add?auth_group={0}", pd.MedicareAuthGroup.AuthGroupId)), rawData, cert)
        Catch ex As Exception
            Return String.Format("ERROR: Add Provider Error{0}{1}", vbNewLine, ex.Message)
        End Try
    End Function
    Public Function Update(pd As vellaLix.Data.ProviderDetails) As String
        Try
            If IsNothing(cert) Then
                Throw New CertificateNotFoundError
            End If
        Catch ex As Exception
            Return "ERROR: Certificate not found"
        End Try
        Try
            providerNumber = pd.ProviderNumber
            name = pd.User.UserFirstLastName
            active = pd.Active

            ' This mapping repeats Add exactly, so a change to one needs the same change in the
            ' other.
            address1 = pd.Location.LocationAddressLine1
            address2 = pd.Location.LocationAddressLine2
            If Not IsNothing(pd.Location.Postcode) Then
                suburb = pd.Location.Postcode.Suburb
                postcode = pd.Location.Postcode.Postcode_
                state = pd.Location.Postcode.StateText
            Else
                suburb = ""
                postcode = ""
                state = ""
            End If

            Dim rawData As String = JsonConvert.SerializeObject(Me, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore})
            Return WebMethods.POST(String.Format(baseURL & "{0}", String.Format("provider/update?auth_group={0}", pd.MedicareAuthGroup.AuthGroupId)), rawData, cert)
        Catch ex As Exception
            Return String.Format("ERROR: Add Provider Error{0}{1}", vbNewLine, ex.Message)
        End Try
    End Function
End Class
End Namespace
