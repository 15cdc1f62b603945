' Finds, checks, installs, removes and displays X.509 certificates in the current user's personal
' store, looked up by thumbprint. Every operation opens its own fresh store object from
' CreateMyStore, so nothing is held open between calls. GetCertificateByThumbprint is the lookup
' the other members build on. HasCertificate turns lookup failures into False, and
' InstallCertificate uses that check to avoid adding a duplicate.
Imports Nehta.VendorLibrary
Imports Nehta.VendorLibrary.Common

Namespace vellaLix
    Public Class MPCertificateUtil


        Public Shared Function GetCertificateByThumbprint(Thumbprint As String) As System.Security.Cryptography.X509Certificates.X509Certificate2

            Dim store As System.Security.Cryptography.X509Certificates.X509Store = CreateMyStore
            ' The library call wants a StoreName enum, so the store's name string (StoreName.My
            ' gives "My") is parsed back into that enum.
            Dim storeName As System.Security.Cryptography.X509Certificates.StoreName = CType(System.Enum.Parse(GetType(System.Security.Cryptography.X509Certificates.StoreName), store.Name), System.Security.Cryptography.X509Certificates.StoreName)
            Dim cert As System.Security.Cryptography.X509Certificates.X509Certificate2 = X509CertificateUtil.GetCertificate(Thumbprint, _
                                                                                                                            System.Security.Cryptography.X509Certificates.X509FindType.FindByThumbprint, _
                                                                                                                            storeName, _
                                                                                                                            store.Location, False)
            Return cert

        End Function

        Public Shared Function HasCertificate(Thumbprint As String) As Boolean

            ' Any exception from the lookup counts as "not present" and is never passed on.
            Try
                Return (GetCertificateByThumbprint(Thumbprint) IsNot Nothing)
            Catch ex As Exception
                Return False
            End Try

        End Function

        Public Shared Sub RemoveCertificate(Thumbprint As String)

            Try

                ' The lookup runs on its own store instance; this second instance is the one
                ' opened for writing.
                Dim cert As System.Security.Cryptography.X509Certificates.X509Certificate2 = MPCertificateUtil.GetCertificateByThumbprint(Thumbprint)
                Dim store As System.Security.Cryptography.X509Certificates.X509Store = CreateMyStore
                store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadWrite)
                ' Failures here are rethrown wrapped in a generic "Could not remove certificate"
                ' exception.
                store.Remove(cert)
                store.Close()

            Catch ex As Exception
                Throw New Exception("Could not remove certificate", ex)
            End Try

        End Sub

        Public Shared Function InstallCertificate(Path As IO.FileInfo, PassCode As String) As System.Security.Cryptography.X509Certificates.X509Certificate2

            Dim cert As System.Security.Cryptography.X509Certificates.X509Certificate2 = Nothing
            Try
                ' PersistKeySet keeps the imported private key in the key store instead of
                ' discarding it when the object is released.
                cert = New System.Security.Cryptography.X509Certificates.X509Certificate2(Path.FullName, PassCode, System.Security.Cryptography.X509Certificates.X509KeyStorageFlags.PersistKeySet)
                ' The loaded certificate is returned whether or not it was already present, so
                ' calling this twice with the same file adds it only once.
                If HasCertificate(cert.Thumbprint) = False Then
                    Dim store As System.Security.Cryptography.X509Certificates.X509Store = CreateMyStore
                    store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadWrite)
                    store.Add(cert)
                    store.Close()
                End If

            Catch ex As Exception
                Throw ex
            End Try

            Return cert

        End Function

        ''' <summary>
        ''' Each access builds a new, unopened store for CurrentUser\My; callers must open it before
        ''' adding or removing.
        ''' </summary>
        Private Shared ReadOnly Property CreateMyStore As System.Security.Cryptography.X509Certificates.X509Store
            Get
                Return New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreName.My, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
            End Get
        End Property

        Public Shared Sub ViewCertificate(thumbprint As String)
            ' Shows the standard certificate dialog for whatever the lookup returns.
            System.Security.Cryptography.X509Certificates.X509Certificate2UI.DisplayCertificate(GetCertificateByThumbprint(thumbprint))
        End Sub

    End Class

End Namespace
