' Decrypts an encrypted Medicare license string, deserializes it from JSON and shows its auth
' group licenses in a grid; the close button dismisses the form.
Imports DevExpress.XtraEditors.Repository
Imports BelteZa.Custom
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class OptionsViewLicense
    ''' <summary>
    ''' Nothing here catches a failed decrypt or deserialize, so any exception reaches the caller of
    ''' the constructor.
    ''' </summary>
    Public Sub New(medicareLicenseText As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.Icon = My.Resources.bpa

        'get medicare license
        Dim medicareLicense As PelvaRio.ClaimingComAu.MedicareLicense = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PelvaRio.ClaimingComAu.MedicareLicense)( _
            PelvaRio.ClaimingComAu.MedicareLicense.Decrypt(medicareLicenseText))

        gcAuthGroups1.DataSource = New System.ComponentModel.BindingList(Of PelvaRio.ClaimingComAu.AuthGroupLicense)(medicareLicense.authGroupLicenses)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
