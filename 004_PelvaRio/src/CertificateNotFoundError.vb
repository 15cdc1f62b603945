''' <summary>
''' Exception whose Message always reports that the Medicare claiming certificate is absent from the
''' certificate store.
''' </summary>
Public Class CertificateNotFoundError
    Inherits Exception
    Public Overrides ReadOnly Property Message As String
        Get
            Return "Medicare Claiming Certificate not found in the Certificate Store"
        End Get
    End Property
End Class
