' Looks up a certificate by thumbprint, trying the local machine's trusted root store first and
' then the current user's personal store, and returns the first match or Nothing.
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms
Imports System.Security.Cryptography

Public Class CertificateManager

    Public Shared Function GetCert(ByVal certThumbPrint As String) As X509Certificate2
        Dim customStore As X509Store

        Dim col As X509CertificateCollection

        customStore = New X509Store(StoreName.Root,
                                    StoreLocation.LocalMachine)

        customStore.Open(OpenFlags.ReadOnly)

        col = New X509CertificateCollection()
        ' Passing False for validOnly lets expired or untrusted certificates match too.
        col = customStore.Certificates.Find(X509FindType.FindByThumbprint, certThumbPrint, False)

        If col.Count = 0 Then
            ' The root store is closed before the variable is pointed at the personal store, so it
            ' is not left open.
            customStore.Close()
            customStore = New X509Store(StoreName.My, StoreLocation.CurrentUser)
            customStore.Open(OpenFlags.ReadOnly)
            col = customStore.Certificates.Find(X509FindType.FindByThumbprint, certThumbPrint, False)
        End If

        Dim crt As X509Certificate2 = Nothing

        If col.Count > 0 Then
            customStore.Close()
            customStore.Dispose()
            ' When several certificates match, the first one found is returned.
            crt = col.Item(0)
            col = Nothing
            Return crt
        End If

        customStore.Close()
        customStore.Dispose()
        col = Nothing
        crt = Nothing

        ' Reached only when neither store holds the thumbprint, so callers must handle Nothing.
        Return crt
    End Function

End Class
