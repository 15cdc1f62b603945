' Shared setup for the single IHI searches. The constructor turns the settings and the caller's
' HPI-O, HPI-I and operator into qualified identifiers and a product description. It then loads
' one certificate by thumbprint and builds the audited client that subclasses reach through
' HIClient. Subclasses call CreateNewRequest for the common demographic fields and add their own
' search keys before sending.
Namespace vellaLix.UI

  Friend Class HIServiceSearchBase

    Private _serviceAddress As System.Uri
    Private _vendor As nehta.mcaR3.ConsumerSearchIHI.QualifiedId
    Private _individual As nehta.mcaR3.ConsumerSearchIHI.QualifiedId
    Private _organisation As nehta.mcaR3.ConsumerSearchIHI.QualifiedId
    Private _healthIdentifierQualifier As String
    Private _product As nehta.mcaR3.ConsumerSearchIHI.ProductType
    Private _certificateThumbprint As String

    Private _HIClient As NehtaIHIClientAuditDecorator
    ''' <summary>
    ''' Protected and writable, so a subclass can replace the client built in the constructor.
    ''' </summary>
    Protected Property HIClient() As NehtaIHIClientAuditDecorator
      Get
        Return _HIClient
      End Get
      Set(ByVal value As NehtaIHIClientAuditDecorator)
        _HIClient = value
      End Set
    End Property

    Public Sub New(certificateThumbprint As String, hpio As String, hpii As String, operatorId As String, settings As IHIServiceSettings)
      _certificateThumbprint = certificateThumbprint
      With settings
        _serviceAddress = .ServiceAddress
        _healthIdentifierQualifier = .HealthIdentifierQualifier.ToString

        _individual = New nehta.mcaR3.ConsumerSearchIHI.QualifiedId
        _individual.id = hpii
        _individual.qualifier = .HPIIQualifier.ToString

        _organisation = New nehta.mcaR3.ConsumerSearchIHI.QualifiedId
        _organisation.id = hpio
        _organisation.qualifier = .HPIOQualifier.ToString

        _vendor = New nehta.mcaR3.ConsumerSearchIHI.QualifiedId
        _vendor.id = .VendorID
        _vendor.qualifier = .VendorQualifier.ToString

        _product = New nehta.mcaR3.ConsumerSearchIHI.ProductType
        _product.platform = .ProductPlatform
        _product.productName = .ProductName
        _product.productVersion = .ProductVersion
        ' The vendor identifier travels inside the product description rather than as a separate
        ' argument to the client.
        _product.vendor = _vendor
      End With

      Dim authCert As System.Security.Cryptography.X509Certificates.X509Certificate2 = MPCertificateUtil.GetCertificateByThumbprint(_certificateThumbprint)
      ' The same certificate is passed to the client as both the signing certificate and the TLS
      ' certificate.
      Dim clientCert As System.Security.Cryptography.X509Certificates.X509Certificate2 = authCert
      HIClient = New NehtaIHIClientAuditDecorator(_serviceAddress, _product, _individual, _organisation, operatorId, clientCert, authCert)
    End Sub

    Protected Function CreateNewRequest(ByVal firstName As String, ByVal lastName As String, ByVal dob As Date, ByVal sex As String) As nehta.mcaR3.ConsumerSearchIHI.searchIHI
      Dim searchIHI As nehta.mcaR3.ConsumerSearchIHI.searchIHI
      Try
        searchIHI = New nehta.mcaR3.ConsumerSearchIHI.searchIHI
        searchIHI.dateOfBirth = dob
        ' An empty or missing first name leaves the given name unset, which the overloads without
        ' a first name rely on.
        If Not String.IsNullOrEmpty(firstName) Then
          searchIHI.givenName = HIServiceHelper.FormatName(firstName)
        End If
        searchIHI.familyName = HIServiceHelper.FormatName(lastName)
        ' Sex is uppercased before parsing, so "m" and "M" give the same SexType member. A value
        ' matching no member, or Nothing, throws and is wrapped below.
        searchIHI.sex = CType([Enum].Parse(GetType(nehta.mcaR3.ConsumerSearchIHI.SexType), sex.ToUpper), nehta.mcaR3.ConsumerSearchIHI.SexType)
      Catch ex As Exception
        Throw New Exception("Could not create new IHI request", ex)
      End Try

      Return searchIHI
    End Function

    Protected Function GetQualifiedHealthIdentifier(healthIdentifier As String) As String
      Return _healthIdentifierQualifier & healthIdentifier
    End Function
  End Class

End Namespace
