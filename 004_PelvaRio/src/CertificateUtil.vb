''' <summary>
''' Certificate lookups for the claiming calls, by thumbprint in the stores CertificateManager
''' searches.
''' </summary>
Public Class CertificateUtil
    Public Shared Function HasCertificate(ByVal thumbprint As String) As Boolean
        Return Not String.IsNullOrEmpty(thumbprint) AndAlso Not IsNothing(CalteBex.CertificateManager.GetCert(thumbprint))
    End Function
End Class
