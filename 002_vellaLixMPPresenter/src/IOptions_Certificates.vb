''' <summary>
''' The Certificates options page: certificate thumbprints, the Medicare claiming access method and
''' the imported Medicare licence.
''' </summary>
Public Interface IOptions_Certificates

    Property HIServiceCertificateThumbprint() As String
    Property PCEHRServiceCertificateThumbprint() As String
    Property ReferralNetCertificateThumbprint() As String
    Property VelviTiaCertificateThumbprint() As String
    Property ClaimingComAccessMethod() As String
    Property MedicareLicenseText() As String

End Interface
