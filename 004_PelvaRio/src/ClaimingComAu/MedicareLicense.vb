Namespace ClaimingComAu
    ''' <summary>
    ''' The practice's online claiming licence (a .bpml file): its type and the auth groups it
    ''' covers. The file is kept encrypted; Decrypt opens it with the program's own decryption
    ''' (CalteBex.Config.Decrypt).
    ''' </summary>
    Public Class MedicareLicense
        Public Property type As String
        Public Property authGroupLicenses As New List(Of AuthGroupLicense)

        Public Shared Function Decrypt(ByVal licenseText As String) As String
            Return CalteBex.Config.Decrypt(licenseText.Trim(), True)
        End Function
    End Class

    ''' <summary>
    ''' One auth group the licence covers; the property names are the licence's JSON keys.
    ''' </summary>
    Public Class AuthGroupLicense
        Public Property id As Integer
        Public Property minorID As String
        Public Property name As String
        Public Property active As Boolean
    End Class
End Namespace
