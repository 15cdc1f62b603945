' Options page where the user enters connection details for an MYOB AccountRight company file,
' picks the file and sees its financial year. Values move both ways between the controls and an
' MPSettings object. The constructor and LoadSettings fill the controls, and SaveSettings writes
' them back and hands the same object to the shared MPMYOB module. Each connection test first sets
' MPMYOB.mpSettings and resets MPMYOB.MYOBConnected, then calls ConnectToMYOB and reports the
' result in the year label and ErrorProvider.
Imports vellaLix.MPPresenter
Imports vellaLix.Core.Enums
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Public Class Options_MYOB : Implements IOptionsBase

#Region "Constants"
    Public Const LocalApiUrl As String = "http://localhost:8080/accountright"
    Public Const CloudApiUrl As String = "http://desktop"
#End Region

#Region "Class Members"

    ''' <summary>
    ''' Settings object from the caller, also assigned to MPMYOB.mpSettings, so both work on one
    ''' reference.
    ''' </summary>
    Dim _mPS As MPSettings
#End Region

#Region "Constructors"
    Public Sub New(ByRef MPS As MPSettings)

        ' This call is required by the designer.
        InitializeComponent()

        _mPS = MPS
        'Load the settings into the screen controls
        btnMYOBSelectFile.Text = _mPS.MYOBFileID
        txtMYOBUsername.Text = _mPS.MYOBUsername
        txtMYOBPassword.Text = _mPS.MYOBPassword
        txtMYOBFileName.Text = _mPS.MYOBFileName
        txtMYOBUri.Text = _mPS.MYOBUri
        chkCloud.Checked = _mPS.MYOBCloud

        ' MPMYOB must hold these settings before ConnectToMYOB runs, since the test below goes
        ' through the shared module, not this form.
        MPMYOB.mpSettings = _mPS

        Try
            MPMYOB.MYOBConnected = False
            MPMYOB.ConnectToMYOB(True)
            If Not String.IsNullOrWhiteSpace(MPMYOB.MYOBFinancialYear.ToString()) Then
                ' Shows the year as a span ending in the stored year: 2024 becomes "2023-24", the
                ' last two characters of "2024".
                lblMYOBFileFinYear.Text = "MYOB Financial Year: " & (MPMYOB.MYOBFinancialYear - 1).ToString & "-" & Strings.Right(MPMYOB.MYOBFinancialYear.ToString(), 2)
            Else
                lblMYOBFileFinYear.Text = "MYOB Financial Year: 0"
            End If

            ' No company file after connecting means the stored file cannot be used, so the file
            ' fields are blanked and marked as required.
            If MPMYOB._companyFile Is Nothing Then
                btnMYOBSelectFile.Text = ""
                txtMYOBFileName.Text = ""
                lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
                ErrorProvider.SetError(btnMYOBSelectFile, "File is required")
            End If

        Catch exp As MYOB.AccountRight.SDK.ApiCommunicationException
            lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
        End Try

    End Sub

#End Region

#Region "Methods"

    Private Sub btnMYOBSelectFile_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles btnMYOBSelectFile.ButtonClick

        ' Without the cloud option the URI must contain port 8080; otherwise the dialog is not
        ' opened and the error is shown on the URI box.
        If Not chkCloud.Checked And Not txtMYOBUri.Text.Contains("8080") Then
            ErrorProvider.SetError(txtMYOBUri, "MYOB Uri is wrong, it should be either 'http://localhost:8080/accountright/' OR 'http://[IP OF NETWORK COMPUTER]:8080/accountright/'")
            Exit Sub
        End If

        ' Settings are written first so the company file dialog, which receives _mPS, works with
        ' what is currently typed.
        SaveSettings()
        Dim cd = New CompanyFilesView(Me._mPS)
        If cd.ShowDialog() = DialogResult.OK Then
            ' After OK the settings object is reloaded and the controls refilled from it, so the
            ' form shows what was picked in the dialog.
            _mPS.LoadSettings()

            btnMYOBSelectFile.Text = _mPS.MYOBFileID
            txtMYOBFileName.Text = _mPS.MYOBFileName
            txtMYOBUsername.Text = _mPS.MYOBUsername
            txtMYOBPassword.Text = _mPS.MYOBPassword
            txtMYOBUri.Text = _mPS.MYOBUri
            chkCloud.Checked = _mPS.MYOBCloud

            MPMYOB.mpSettings = _mPS
            Try
                MPMYOB.MYOBConnected = False
                MPMYOB.ClearData()
                ' AndAlso skips the year check when the connection fails, and that failure is
                ' reported as a credential error on the username box.
                If MPMYOB.ConnectToMYOB(False) AndAlso Not String.IsNullOrWhiteSpace(MPMYOB.MYOBFinancialYear.ToString()) Then
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: " & (MPMYOB.MYOBFinancialYear - 1).ToString & "-" & Strings.Right(MPMYOB.MYOBFinancialYear.ToString(), 2)
                    ErrorProvider.ClearErrors()
                Else
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: 0"
                    ErrorProvider.SetError(txtMYOBUsername, "Username Or Password Is wrong")
                End If

            Catch exp As MYOB.AccountRight.SDK.ApiCommunicationException
                lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
            End Try
        End If
    End Sub

    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        _mPS.MYOBFileID = btnMYOBSelectFile.Text
        _mPS.MYOBFileName = txtMYOBFileName.Text
        _mPS.MYOBUsername = txtMYOBUsername.Text
        _mPS.MYOBPassword = txtMYOBPassword.Text
        _mPS.MYOBUri = txtMYOBUri.Text
        _mPS.MYOBCloud = chkCloud.Checked

        MPMYOB.mpSettings = _mPS
        ' The connected flag is reset on every save, as the stored details may now differ from
        ' those of an earlier connection.
        MPMYOB.MYOBConnected = False

    End Sub
#End Region

    Private Sub txtMYOBPassword_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtMYOBPassword.Validating
        ' Both validators run the same check; with an empty username no connection is tried and
        ' any earlier error stays.
        If txtMYOBUsername.Text <> "" Then
            SaveSettings()
            If Not MPMYOB.ConnectToMYOB(False) Then
                ErrorProvider.SetError(txtMYOBUsername, "Username or Password is wrong")
            Else
                ErrorProvider.ClearErrors()
            End If
        End If

    End Sub

    Private Sub txtMYOBUsername_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtMYOBUsername.Validating
        If txtMYOBUsername.Text <> "" Then
            SaveSettings()
            If Not MPMYOB.ConnectToMYOB(False) Then
                ErrorProvider.SetError(txtMYOBUsername, "Username or Password is wrong")
            Else
                ErrorProvider.ClearErrors()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching modes sets a default URI and clears the selected file on screen and in settings,
    ''' so a file must be chosen again.
    ''' </summary>
    Private Sub chkCloud_CheckedChanged(sender As Object, e As EventArgs)
        If chkCloud.Checked Then
            txtMYOBUri.Text = CloudApiUrl
        Else
            ' A local URI already containing 8080, such as a network computer's address, is kept;
            ' anything else becomes the localhost default.
            If Not txtMYOBUri.Text.Contains("8080") Then
                txtMYOBUri.Text = "http://localhost:8080/accountright/"
            End If

        End If
        btnMYOBSelectFile.Text = ""
        txtMYOBFileName.Text = ""

        _mPS.MYOBFileID = ""
        _mPS.MYOBFileName = ""
        MPMYOB.ClearData()

    End Sub

    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        'load the settings into the screen controls
        btnMYOBSelectFile.Text = _mPS.MYOBFileID
        txtMYOBUsername.Text = _mPS.MYOBUsername
        txtMYOBPassword.Text = _mPS.MYOBPassword
        txtMYOBFileName.Text = _mPS.MYOBFileName
        txtMYOBUri.Text = _mPS.MYOBUri
        chkCloud.Checked = _mPS.MYOBCloud

        If chkCloud.Checked Then
            txtMYOBUri.Text = CloudApiUrl
        Else
            txtMYOBUri.Text = LocalApiUrl
        End If

        MPMYOB.mpSettings = _mPS

        Try
            MPMYOB.MYOBConnected = False
            MPMYOB.ConnectToMYOB(True)
            If Not String.IsNullOrWhiteSpace(MPMYOB.MYOBFinancialYear.ToString()) Then
                lblMYOBFileFinYear.Text = "MYOB Financial Year: " & (MPMYOB.MYOBFinancialYear - 1).ToString & "-" & Strings.Right(MPMYOB.MYOBFinancialYear.ToString(), 2)
            Else
                lblMYOBFileFinYear.Text = "MYOB Financial Year: 0"
            End If

            If MPMYOB._companyFile Is Nothing Then
                btnMYOBSelectFile.Text = ""
                txtMYOBFileName.Text = ""
                lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
                ErrorProvider.SetError(btnMYOBSelectFile, "File is required")
            End If

        Catch exp As MYOB.AccountRight.SDK.ApiCommunicationException
            lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
        End Try

        ' Attached only after the check box is set from settings, so loading does not run
        ' chkCloud_CheckedChanged and wipe the stored file.
        AddHandler chkCloud.CheckedChanged, AddressOf chkCloud_CheckedChanged

    End Sub

    ''' <summary>
    ''' Saving has no failure path here, so the result is always True.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        SaveSettings()
        Return True
    End Function

End Class
