' This options page installs and inspects client certificates for several services, chooses how
' Medicare claiming authenticates, imports a Medicare license and runs an MBS import. LoadSettings
' reads the stored thumbprints from My.MyApplication.MPS and looks each one up in the certificate
' store. The results become status values that RefreshDisplay turns into labels and button states.
' Each install button passes one thumbprint field by reference through InstallCertificate, which
' installs a chosen PKCS#12 file, writes the new thumbprint into that field, saves all thumbprints
' with SaveSettings and then reloads everything. Changes to the access method and the license are
' passed on to the presenter, which exists only outside design mode.
Imports System.IO
Imports vellaLix.Data
Imports PelvaRio.ClaimingComAu

Namespace vellaLix.UI
Public Class Options_Certificates
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IOptionsBase
    Implements MPPresenter.IOptions_Certificates
    ''' <summary>
    ''' Stays Nothing in design mode, which is why the access-method handler checks it before use.
    ''' </summary>
    Private presenter As MPPresenter.Options_CertificatesPresenter

    ''' <summary>
    ''' Status of one certificate; only LoadSettings assigns these values, and RefreshDisplay reads
    ''' them.
    ''' </summary>
    Friend Enum CertificateStatus
        NotInstalled
        Installed
    End Enum

    ''' <summary>
    ''' Importer created in the constructor; its history text fills lblMBSHistory at construction
    ''' and again after each Process run.
    ''' </summary>
    Dim MBS As ImportBase
    Private _hiCertificateStatus As CertificateStatus
    Private _pcehrCertificateStatus As CertificateStatus
    Private _medicareOnlineCertificateStatus As CertificateStatus
    ''' <summary>
    ''' These two statuses are Friend rather than Private, but they are kept in step with the others
    ''' by the same LoadSettings logic.
    ''' </summary>
    Friend _referralNetCertificateStatus As CertificateStatus
    Friend _velviTiaCertificateStatus As CertificateStatus
    ''' <summary>
    ''' Holds the thumbprint loaded from MedicareCertificateThumbprint;
    ''' MedicareOnlineCertificateLocation exposes it, and it is the key used to fetch, check and
    ''' view the Medicare certificate.
    ''' </summary>
    Private _medicareCertificateThumbprint As String
    Private _MedicareCertificateFileName As String
    Private _MedicareCertificatePassword As String
    ''' <summary>
    ''' Backing value for ClaimingComAccessMethod; the setter treats "DirectAuthentication" as one
    ''' mode and any other value, including Nothing, as certificate mode.
    ''' </summary>
    Private _claimingComAccessMethod As String


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MBS = New ImportBase("MBS")
        ' Fills the MBS history label before the presenter exists, so it does not depend on loaded
        ' settings.
        UpdateHistoryLabel()

        If Not DesignMode Then
            presenter = New MPPresenter.Options_CertificatesPresenter(Me)
        End If

    End Sub

    Public Sub LoadSettings() Implements MPPresenter.IOptionsBase.LoadSettings
        ' Every status is reset first, so a certificate that was removed from the store or a
        ' thumbprint that was cleared shows as not installed instead of keeping an earlier
        ' Installed value.
        _hiCertificateStatus = CertificateStatus.NotInstalled
        _pcehrCertificateStatus = CertificateStatus.NotInstalled
        _medicareOnlineCertificateStatus = CertificateStatus.NotInstalled
        _referralNetCertificateStatus = CertificateStatus.NotInstalled
        _velviTiaCertificateStatus = CertificateStatus.NotInstalled
        With My.MyApplication.MPS
            ' These assignments go to the backing fields of the auto-properties, so the view
            ' buttons, which read the properties, see the same values.
            _HIServiceCertificateThumbprint = .HIServiceCertificateThumbprint
            _PCEHRServiceCertificateThumbprint = .MyHealthRecordServiceCertificateThumbprint
            _ReferralNetCertificateThumbprint = .ReferralNetCertificateThumbprint
            _medicareCertificateThumbprint = .MedicareCertificateThumbprint
            _VelviTiaCertificateThumbprint = .VelviTiaCertificateThumbprint

                ' A status becomes Installed only when its thumbprint is non-empty and
                ' HasCertificate finds it; for example, an empty HI thumbprint skips the store
                ' lookup and leaves HI as NotInstalled.
                If Not String.IsNullOrEmpty(_HIServiceCertificateThumbprint) Then
                    If MPCertificateUtil.HasCertificate(_HIServiceCertificateThumbprint) Then
                        _hiCertificateStatus = CertificateStatus.Installed
                    End If
                End If
                If Not String.IsNullOrEmpty(_PCEHRServiceCertificateThumbprint) Then
                    If MPCertificateUtil.HasCertificate(_PCEHRServiceCertificateThumbprint) Then
                        _pcehrCertificateStatus = CertificateStatus.Installed
                    End If
                End If
                If Not String.IsNullOrEmpty(_medicareCertificateThumbprint) Then
                    If MPCertificateUtil.HasCertificate(_medicareCertificateThumbprint) Then
                        _medicareOnlineCertificateStatus = CertificateStatus.Installed
                    End If
                End If
                If Not String.IsNullOrEmpty(_ReferralNetCertificateThumbprint) Then
                    If MPCertificateUtil.HasCertificate(_ReferralNetCertificateThumbprint) Then
                        _referralNetCertificateStatus = CertificateStatus.Installed
                    End If
                End If
                If Not String.IsNullOrEmpty(_VelviTiaCertificateThumbprint) Then
                    If MPCertificateUtil.HasCertificate(_VelviTiaCertificateThumbprint) Then
                        _velviTiaCertificateStatus = CertificateStatus.Installed
                    End If
                End If

            ' The MBS update button is enabled by user permission on every load, whatever the
            ' certificate states are.
            btnMBSUpdate.Enabled = PermissionsManager.HasPermission(Permission.UpdateMBS)
            ' RefreshDisplay does not look at the access method, so when it runs after the
            ' ClaimingComAccessMethod setter it decides the Medicare view, check and license
            ' button states.
            RefreshDisplay()

        End With

    End Sub
    Friend Sub SaveSettings() Implements MPPresenter.IOptionsBase.SaveSettings

        ' All five thumbprints are written together, so installing one certificate also saves the
        ' current values of the other four.
        MainForm.ShowNewWaitDialog("Processing certificate")

        With My.MyApplication.MPS
            .HIServiceCertificateThumbprint = _HIServiceCertificateThumbprint
            .MyHealthRecordServiceCertificateThumbprint = _PCEHRServiceCertificateThumbprint
            .MedicareCertificateThumbprint = _medicareCertificateThumbprint
            .ReferralNetCertificateThumbprint = _ReferralNetCertificateThumbprint
            .VelviTiaCertificateThumbprint = _VelviTiaCertificateThumbprint
            .SaveSettings()
        End With

        MainForm.HideNewWaitDialog()

    End Sub

    ''' <summary>
    ''' The thumbprint is passed ByRef so the caller's field receives the new value. Whatever
    ''' happens, Finally reloads from settings, so on cancel or failure the field goes back to its
    ''' stored value.
    ''' </summary>
    Private Sub InstallCertificate(ByRef thumbprint As String)
        Try
            ProcessCertificateWithThumbprint(thumbprint)
        Catch ex As Exception

        Finally
            ' Reloading checks the store again and redraws, so the labels show what was saved, not
            ' just what was attempted.
            LoadSettings()
        End Try
    End Sub

    Private Sub ProcessCertificateWithThumbprint(ByRef thumbprint As String)

        With OpenFileDialog
            .Title = "Select certificate file"
            .Filter = "PKI Certificate (*.p12;*.pfx)|*.p12;*.pfx"
            ' Cancelling either the file dialog or the password dialog leaves the thumbprint as it
            ' was and saves nothing.
            If .ShowDialog() = DialogResult.OK Then
                Dim certFile As FileInfo = New FileInfo(.FileName)
                Dim pwDialog As New PasswordDialog
                If pwDialog.ShowDialog() = DialogResult.OK Then
                    Dim certPassword As String = pwDialog.Passcode

                    Try
                        ' The certificate is installed first and its thumbprint taken from the
                        ' result, so only a successful install changes the stored value.
                        Dim newCert As System.Security.Cryptography.X509Certificates.X509Certificate2 = MPCertificateUtil.InstallCertificate(certFile, certPassword)
                        ' Writes through the ByRef chain into the field SaveSettings reads next;
                        ' reversing these two lines would save the old thumbprint.
                        thumbprint = newCert.Thumbprint

                        SaveSettings()
                    Catch ex As System.Security.Cryptography.CryptographicException
                        ' Every CryptographicException raised by the install is reported as a
                        ' wrong password, and the thumbprint stays unchanged.
                        DevExpress.XtraEditors.XtraMessageBox.Show("The password entered was incorrect.", "Installation failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try

                End If

            End If
        End With

    End Sub


    ''' <summary>
    ''' Each service follows the same pattern: green "Installed" with its view button enabled, or
    ''' red "Not installed" with it disabled. Medicare also toggles its check button.
    ''' </summary>
    Private Sub RefreshDisplay()
        If _hiCertificateStatus = CertificateStatus.Installed Then
            HICertificateStatusLabel.Text = "Installed"
            HICertificateStatusLabel.Appearance.ForeColor = Color.Green
            btnViewHICertificate.Enabled = True
        Else
            HICertificateStatusLabel.Text = "Not installed"
            HICertificateStatusLabel.Appearance.ForeColor = Color.Red
            btnViewHICertificate.Enabled = False
        End If

        If _pcehrCertificateStatus = CertificateStatus.Installed Then
            PCEHRCertificateStatusLabel.Text = "Installed"
            PCEHRCertificateStatusLabel.Appearance.ForeColor = Color.Green
            btnViewMHRCertificate.Enabled = True
        Else
            PCEHRCertificateStatusLabel.Text = "Not installed"
            PCEHRCertificateStatusLabel.Appearance.ForeColor = Color.Red
            btnViewMHRCertificate.Enabled = False
        End If

        If _medicareOnlineCertificateStatus = CertificateStatus.Installed Then
            MedicareOnlineCertificateLabelControl.Text = "Installed"
            MedicareOnlineCertificateLabelControl.Appearance.ForeColor = Color.Green
            btnCheckMedicareCertificate.Enabled = True
            btnViewMedicareCertificate.Enabled = True
        Else
            MedicareOnlineCertificateLabelControl.Text = "Not installed"
            MedicareOnlineCertificateLabelControl.Appearance.ForeColor = Color.Red
            btnCheckMedicareCertificate.Enabled = False
            btnViewMedicareCertificate.Enabled = False
        End If

        ' License state comes only from whether MedicareLicenseText is empty, not from any
        ' certificate lookup.
        If String.IsNullOrEmpty(MedicareLicenseText) Then
            MedicareOnlineLicenseLabelControl.Text = "Not installed"
            MedicareOnlineLicenseLabelControl.Appearance.ForeColor = Color.Red
            btnViewLicense.Enabled = False
        Else
            MedicareOnlineLicenseLabelControl.Text = "Installed"
            MedicareOnlineLicenseLabelControl.Appearance.ForeColor = Color.Green
            btnViewLicense.Enabled = True
        End If

        If _referralNetCertificateStatus = CertificateStatus.Installed Then
            ReferralNetCertificateStatusLabel.Text = "Installed"
            ReferralNetCertificateStatusLabel.Appearance.ForeColor = Color.Green
            btnViewReferralnetCertificate.Enabled = True
        Else
            ReferralNetCertificateStatusLabel.Text = "Not installed"
            ReferralNetCertificateStatusLabel.Appearance.ForeColor = Color.Red
            btnViewReferralnetCertificate.Enabled = False
        End If

        If _velviTiaCertificateStatus = CertificateStatus.Installed Then
            VelviTiaCertificateStatusLabel.Text = "Installed"
            VelviTiaCertificateStatusLabel.Appearance.ForeColor = Color.Green
            btnViewVelviTiaCertificate.Enabled = True
        Else
            VelviTiaCertificateStatusLabel.Text = "Not installed"
            VelviTiaCertificateStatusLabel.Appearance.ForeColor = Color.Red
            btnViewVelviTiaCertificate.Enabled = False
        End If
    End Sub

    Public Property HIServiceCertificateThumbprint As String Implements MPPresenter.IOptions_Certificates.HIServiceCertificateThumbprint

    Public Property PCEHRServiceCertificateThumbprint As String Implements MPPresenter.IOptions_Certificates.PCEHRServiceCertificateThumbprint

    ''' <summary>
    ''' Despite the name, this gets and sets the Medicare thumbprint field, which is the value
    ''' passed to GetCert and ViewCertificate.
    ''' </summary>
    Public Property MedicareOnlineCertificateLocation() As String
        Get
            Return _medicareCertificateThumbprint
        End Get
        Set(ByVal value As String)
            _medicareCertificateThumbprint = value
        End Set
    End Property

    Public Property MedicareOnlineCertificateFileName() As String
        Get
            Return _MedicareCertificateFileName
        End Get
        Set(ByVal value As String)
            _MedicareCertificateFileName = value
        End Set
    End Property

    Public Property MedicareOnlineCertificatePassword() As String
        Get
            Return _MedicareCertificatePassword
        End Get
        Set(ByVal value As String)
            _MedicareCertificatePassword = value
        End Set
    End Property

    Public Property ReferralNetCertificateThumbprint As String Implements MPPresenter.IOptions_Certificates.ReferralNetCertificateThumbprint

    Public Property VelviTiaCertificateThumbprint As String Implements MPPresenter.IOptions_Certificates.VelviTiaCertificateThumbprint

    Private Sub btnInstallHICertificate_Click(sender As Object, e As EventArgs) Handles btnInstallHICertificate.Click
        InstallCertificate(_HIServiceCertificateThumbprint)
    End Sub

    Private Sub btnInstallPCEHRCertificate_Click(sender As Object, e As EventArgs) Handles btnInstallPCEHRCertificate.Click
        InstallCertificate(_PCEHRServiceCertificateThumbprint)
    End Sub

    Private Sub btnMBSUpdate_Click(sender As Object, e As EventArgs) Handles btnMBSUpdate.Click

        MBS.Process()
        UpdateHistoryLabel()

    End Sub

    Private Sub UpdateHistoryLabel()

        lblMBSHistory.Text = MBS.GetHistoryInfo

    End Sub

    Private Sub btnInstallMedicareOnlineCertificate_Click(sender As Object, e As EventArgs) Handles btnInstallMedicareOnlineCertificate.Click
        InstallCertificate(_medicareCertificateThumbprint)
    End Sub

    Private Sub btnCheckRegistration_Click(sender As Object, e As EventArgs) Handles btnCheckMedicareCertificate.Click
        ' Looks up the Medicare certificate by its thumbprint and asks the WhoAmI web method about
        ' it; the returned text is what the message shows.
        Dim whoAmIResult As String = PelvaRio.WebMethods.WhoAmI(CalteBex.CertificateManager.GetCert(MedicareOnlineCertificateLocation))
        ' An empty or Nothing result shows no message at all.
        If Not String.IsNullOrEmpty(whoAmIResult) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Certificate OK" + Chr(13) + Chr(10) + whoAmIResult, "Certificate OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnReferralNetInstall_Click(sender As Object, e As EventArgs) Handles btnReferralNetInstall.Click
        InstallCertificate(_ReferralNetCertificateThumbprint)
    End Sub

    Public Function ApplyChanges() As Boolean Implements MPPresenter.IOptionsBase.ApplyChanges
        ' Applying changes only saves the current thumbprints to settings; it does not reload or
        ' refresh the display.
        SaveSettings()
    End Function

    Private Sub btnVelviTiaCertInstall_Click(sender As Object, e As EventArgs) Handles btnVelviTiaCertInstall.Click
        InstallCertificate(_VelviTiaCertificateThumbprint)
    End Sub

    Private Sub btnViewMedicareCertificate_Click(sender As Object, e As EventArgs) Handles btnViewMedicareCertificate.Click
        ' Each view button opens the certificate for the thumbprint currently held in the matching
        ' field or property.
        MPCertificateUtil.ViewCertificate(MedicareOnlineCertificateLocation)
    End Sub

    Private Sub btnViewHICertificate_Click(sender As Object, e As EventArgs) Handles btnViewHICertificate.Click
        MPCertificateUtil.ViewCertificate(HIServiceCertificateThumbprint)
    End Sub

    Private Sub btnViewMHRCertificate_Click(sender As Object, e As EventArgs) Handles btnViewMHRCertificate.Click
        MPCertificateUtil.ViewCertificate(PCEHRServiceCertificateThumbprint)
    End Sub

    Private Sub btnViewReferralnetCertificate_Click(sender As Object, e As EventArgs) Handles btnViewReferralnetCertificate.Click
        MPCertificateUtil.ViewCertificate(ReferralNetCertificateThumbprint)
    End Sub

    Private Sub btnViewVelviTiaCertificate_Click(sender As Object, e As EventArgs) Handles btnViewVelviTiaCertificate.Click
        MPCertificateUtil.ViewCertificate(VelviTiaCertificateThumbprint)
    End Sub

    Public Property ClaimingComAccessMethod() As String Implements MPPresenter.IOptions_Certificates.ClaimingComAccessMethod
        Get
            Return _claimingComAccessMethod
        End Get
        Set(ByVal value As String)
            ' The handler is detached while EditValue is set, so this assignment does not raise
            ' EditValueChanged, re-enter this setter and call the presenter again. It is attached
            ' again at the end.
            RemoveHandler rgrpAccessMethod.EditValueChanged, AddressOf rgrpAccessMethod_EditValueChanged
            _claimingComAccessMethod = value
            ' Example: for "Certificates" with an installed Medicare certificate, install, view
            ' and check are enabled and both license buttons are disabled. For
            ' "DirectAuthentication", certificate buttons are disabled, import is enabled, and
            ' view depends on the license text.
            If _claimingComAccessMethod = "DirectAuthentication" Then
                rgrpAccessMethod.EditValue = "DirectAuthentication"
                btnInstallMedicareOnlineCertificate.Enabled = False
                btnViewMedicareCertificate.Enabled = False
                btnCheckMedicareCertificate.Enabled = False
                btnImportLicense.Enabled = True
                btnViewLicense.Enabled = Not String.IsNullOrEmpty(MedicareLicenseText)
            Else
                rgrpAccessMethod.EditValue = "Certificates"
                btnInstallMedicareOnlineCertificate.Enabled = True
                btnViewMedicareCertificate.Enabled = _medicareOnlineCertificateStatus = CertificateStatus.Installed
                btnCheckMedicareCertificate.Enabled = _medicareOnlineCertificateStatus = CertificateStatus.Installed
                btnImportLicense.Enabled = False
                btnViewLicense.Enabled = False
            End If
            AddHandler rgrpAccessMethod.EditValueChanged, AddressOf rgrpAccessMethod_EditValueChanged
        End Set
    End Property

    Private Sub rgrpAccessMethod_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpAccessMethod.EditValueChanged
        ' A user change runs through the property setter to update the buttons, then tells the
        ' presenter the new method when one exists.
        ClaimingComAccessMethod = CStr(rgrpAccessMethod.EditValue)
        If Me.presenter IsNot Nothing Then
            presenter.SetClaimingComAccessMethod(Me.ClaimingComAccessMethod)
        End If
    End Sub

    ''' <summary>
    ''' Holds the license file text as it was read, still encrypted; Decrypt is applied only to
    ''' parse and validate it.
    ''' </summary>
    Public Property MedicareLicenseText As String Implements MPPresenter.IOptions_Certificates.MedicareLicenseText
    Private Sub btnImportLicense_Click(sender As Object, e As EventArgs) Handles btnImportLicense.Click
        Dim dialog As New System.Windows.Forms.OpenFileDialog
        dialog.Filter = "License files (*.bpml)|*.bpml"
        Dim result As DialogResult = dialog.ShowDialog()
        If result = DialogResult.OK Then
            'Decrypt and deserialize license
            Dim licenseText As String = System.IO.File.ReadAllText(dialog.FileName)
            ' The decrypted text must be JSON for MedicareLicense; if decryption or parsing fails,
            ' the exception propagates out of the click handler.
            Dim licenseObject As MedicareLicense = Newtonsoft.Json.JsonConvert.DeserializeObject(Of MedicareLicense)(MedicareLicense.Decrypt(licenseText))
            ' Only a license whose type field is exactly this string is accepted; anything else
            ' leaves the current license untouched.
            If licenseObject.type = "velnenomedicarelicense" Then
                MedicareLicenseText = licenseText
                ' The presenter is sent the raw text first and then the parsed object, so both the
                ' stored license and the auth group data match the imported file.
                presenter.SetMedicareLicense(MedicareLicenseText)
                presenter.UpdateAuthGroupData(licenseObject)
                Dim form As New OptionsViewLicense(MedicareLicenseText)
                form.ShowDialog()
                ' Redrawing after the view dialog closes switches the license label to Installed
                ' and enables the view button.
                RefreshDisplay()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("You must select a valid license file.", "Generate License File Error")
            End If
        End If

    End Sub

    Private Sub btnViewLicense_Click(sender As Object, e As EventArgs) Handles btnViewLicense.Click
        ' Shows the license currently held, using the same viewer that opens after an import.
        Dim form As New OptionsViewLicense(MedicareLicenseText)
        form.ShowDialog()
    End Sub
End Class
End Namespace
