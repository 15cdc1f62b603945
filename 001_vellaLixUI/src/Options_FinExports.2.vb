' Options panel for MYOB AccountRight connection settings and Xero export fields, all held in a
' shared MPSettings object. The constructor and LoadSettings copy the settings into the controls,
' hand them to the shared MYOBAPI module and try a connection so the company file's financial year
' can be shown. SaveSettings copies the controls back and resets MYOBConnected. The file picker
' and the credential checks call SaveSettings before connecting, so MYOBAPI works from what is on
' screen. The deposit account and Xero key properties pass user edits on to the presenter, which
' the constructor creates last.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports MYOB.AccountRight.SDK
Imports MPMYOB.MYOBAPI

Namespace vellaLix.UI
    Partial Public Class Options_FinExports
        Inherits DevExpress.XtraEditors.XtraUserControl
        Implements MPPresenter.IOptionsBase, MPPresenter.IOptions_FinExports

#Region " Constructors "
        ''' <summary>
        ''' _mPS holds the same settings object the caller passed, so edits made here change the
        ''' caller's settings too. The cloud checkbox handler is not attached yet, so setting
        ''' chkCloud here does not clear the chosen file.
        ''' </summary>
        Public Sub New(ByRef MPS As MPPresenter.MPSettings)

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            _mPS = MPS

            'MYOB------------------------------
            btnMYOBSelectFile.Text = _mPS.MYOBFileID            'SET UP FIELD FROM MPS OBJECT
            txtMYOBUsername.Text = _mPS.MYOBUsername
            txtMYOBPassword.Text = _mPS.MYOBPassword
            txtMYOBFileName.Text = _mPS.MYOBFileName
            txtMYOBUri.Text = _mPS.MYOBUri
            chkCloud.Checked = _mPS.MYOBCloud

            ' MYOBAPI reads its connection details from this shared field, so it must be set
            ' before ConnectToMYOB runs.
            MPMYOB.MYOBAPI.mpSettings = _mPS

            Try
                MPMYOB.MYOBAPI.MYOBConnected = False
                MPMYOB.MYOBAPI.ConnectToMYOB(True)

                ' Shows the year as a span ending in the file's year, e.g. MYOBFinancialYear 2024
                ' gives "2023-24".
                If Not String.IsNullOrWhiteSpace(MPMYOB.MYOBAPI.MYOBFinancialYear.ToString()) Then
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: " _
                        & (MPMYOB.MYOBAPI.MYOBFinancialYear - 1).ToString() _
                        & "-" & Strings.Right(MPMYOB.MYOBAPI.MYOBFinancialYear.ToString(), 2)
                Else
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: 0"
                End If

                ' With no company file loaded, the stored file id and name are blanked on screen
                ' and the year label is overwritten with a connection error.
                If MPMYOB.MYOBAPI._companyFile Is Nothing Then
                    btnMYOBSelectFile.Text = ""
                    txtMYOBFileName.Text = ""
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
                    ErrorProvider.SetError(btnMYOBSelectFile, "File is required")
                End If
            Catch ex As ApiCommunicationException
                lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
            End Try
            '-----------------------------------

            If MyBase.DesignMode Then Exit Sub
            presenter = New MPPresenter.Options_FinExportsPresenter(Me)
        End Sub

#End Region

#Region " MYOB Tab "

        Private Sub btnMYOBSelectFile_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnMYOBSelectFile.ButtonClick
            'check if user didn't change default local Uri to connect to
            If Not chkCloud.Checked And Not txtMYOBUri.Text.Contains("8080") Then
                ErrorProvider.SetError(txtMYOBUri, "MYOB Uri is wrong, it should be either 'http://localhost:8080/accountright/' OR 'http://[IP OF NETWORK COMPUTER]:8080/accountright/'")
                Exit Sub
            End If

            ' Saved first because the file dialog is given _mPS and reads the current URI and
            ' credentials from it.
            SaveSettings()

            Dim frmFiles As New MPMYOB.CompanyFilesView(_mPS)

            Dim res As DialogResult = frmFiles.ShowDialog

            If res = Windows.Forms.DialogResult.OK Then
                ' The dialog's choice is returned through the settings store, so every field is
                ' reloaded from _mPS rather than from the dialog.
                _mPS.LoadSettings()
                btnMYOBSelectFile.Text = _mPS.MYOBFileID
                txtMYOBFileName.Text = _mPS.MYOBFileName
                txtMYOBUsername.Text = _mPS.MYOBUsername
                txtMYOBPassword.Text = _mPS.MYOBPassword
                txtMYOBUri.Text = _mPS.MYOBUri
                chkCloud.Checked = _mPS.MYOBCloud
                MPMYOB.MYOBAPI.mpSettings = _mPS

                Try
                    MPMYOB.MYOBAPI.MYOBConnected = False
                    ' ClearData runs before connecting, so the new file starts from cleared
                    ' MYOBAPI data.
                    MPMYOB.MYOBAPI.ClearData()
                    ' A failed connection is reported as a credential problem on the username box.
                    ' Only an ApiCommunicationException changes the label to a connection error.
                    If MPMYOB.MYOBAPI.ConnectToMYOB(False) AndAlso Not String.IsNullOrWhiteSpace(MPMYOB.MYOBAPI.MYOBFinancialYear.ToString()) Then
                        lblMYOBFileFinYear.Text = "MYOB Financial Year: " _
                            & (MPMYOB.MYOBAPI.MYOBFinancialYear - 1).ToString() _
                            & "-" & Strings.Right(MPMYOB.MYOBAPI.MYOBFinancialYear.ToString(), 2)
                        ErrorProvider.ClearErrors()
                    Else
                        lblMYOBFileFinYear.Text = "MYOB Financial Year: 0"
                        ErrorProvider.SetError(txtMYOBUsername, "Username Or Password Is wrong")
                    End If
                Catch ex As ApiCommunicationException
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
                End Try
            End If
        End Sub

        ''' <summary>
        ''' The file id is kept in the select button's Text, so that text is what gets stored as
        ''' MYOBFileID.
        ''' </summary>
        Public Sub SaveSettings() Implements MPPresenter.IOptionsBase.SaveSettings
            _mPS.MYOBFileID = btnMYOBSelectFile.Text
            _mPS.MYOBFileName = txtMYOBFileName.Text
            _mPS.MYOBUsername = txtMYOBUsername.Text
            _mPS.MYOBPassword = txtMYOBPassword.Text
            _mPS.MYOBUri = txtMYOBUri.Text
            _mPS.MYOBCloud = chkCloud.Checked
            MPMYOB.MYOBAPI.mpSettings = _mPS
            MPMYOB.MYOBAPI.MYOBConnected = False
        End Sub

        ''' <summary>
        ''' Runs when focus leaves the password box. With a username entered, it saves and tries to
        ''' connect, flagging the username box on failure. e.Cancel is never set, so focus can
        ''' always move on.
        ''' </summary>
        Private Sub txtMYOBPassword_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtMYOBPassword.Validating
            If txtMYOBUsername.Text <> "" Then
                SaveSettings()
                If Not MPMYOB.MYOBAPI.ConnectToMYOB(False) Then
                    ErrorProvider.SetError(txtMYOBUsername, "Username or Password is wrong")
                    Exit Sub
                Else
                    ErrorProvider.ClearErrors()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same check as the password box. An empty username skips the connection attempt entirely.
        ''' </summary>
        Private Sub txtMYOBUsername_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtMYOBUsername.Validating
            If txtMYOBUsername.Text <> "" Then
                SaveSettings()
                If Not MPMYOB.MYOBAPI.ConnectToMYOB(False) Then
                    ErrorProvider.SetError(txtMYOBUsername, "Username or Password is wrong")
                    Exit Sub
                Else
                    ErrorProvider.ClearErrors()
                End If
            End If
        End Sub

        ''' <summary>
        ''' This handler is not wired with Handles. LoadSettings attaches it, so it only reacts to
        ''' changes made after loading.
        ''' </summary>
        Private Sub chkCloud_CheckedChanged(sender As Object, e As EventArgs)
            If chkCloud.Checked Then
                txtMYOBUri.Text = CloudApiUrl
            Else
                ' An existing URI containing 8080, such as a network computer's address, is kept
                ' when switching back to local. Any other URI is replaced with the localhost
                ' default.
                If Not txtMYOBUri.Text.Contains("8080") Then
                    txtMYOBUri.Text = "http://localhost:8080/accountright/"
                End If
            End If

            ' The selected file is cleared on screen, in _mPS and in MYOBAPI, so a file must be
            ' picked again after switching between cloud and local.
            btnMYOBSelectFile.Text = ""
            txtMYOBFileName.Text = ""
            _mPS.MYOBFileID = ""
            _mPS.MYOBFileName = ""
            MPMYOB.MYOBAPI.ClearData()
        End Sub

#End Region

#Region " Shared Functions "

        Public Sub LoadSettings() Implements MPPresenter.IOptionsBase.LoadSettings
            'GET THE SETTINGS 
            btnMYOBSelectFile.Text = _mPS.MYOBFileID
            txtMYOBUsername.Text = _mPS.MYOBUsername
            txtMYOBPassword.Text = _mPS.MYOBPassword
            txtMYOBFileName.Text = _mPS.MYOBFileName
            txtMYOBUri.Text = _mPS.MYOBUri

            chkCloud.Checked = _mPS.MYOBCloud
            ' The URI box is reset from CloudApiUrl or LocalApiUrl, so the stored MYOBUri shown a
            ' line earlier does not survive loading.
            If chkCloud.Checked Then
                txtMYOBUri.Text = CloudApiUrl

            Else
                txtMYOBUri.Text = LocalApiUrl

            End If

            '--------------
            MPMYOB.MYOBAPI.mpSettings = _mPS

            Try
                MPMYOB.MYOBAPI.MYOBConnected = False
                MPMYOB.MYOBAPI.ConnectToMYOB(True)

                If Not String.IsNullOrWhiteSpace(MPMYOB.MYOBAPI.MYOBFinancialYear.ToString()) Then
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: " _
                        & (MPMYOB.MYOBAPI.MYOBFinancialYear - 1).ToString() _
                        & "-" & Strings.Right(MPMYOB.MYOBAPI.MYOBFinancialYear.ToString(), 2)
                Else
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: 0"
                End If

                If MPMYOB.MYOBAPI._companyFile Is Nothing Then
                    btnMYOBSelectFile.Text = ""
                    txtMYOBFileName.Text = ""
                    lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
                    ErrorProvider.SetError(btnMYOBSelectFile, "File is required")
                End If
            Catch ex As ApiCommunicationException
                lblMYOBFileFinYear.Text = "MYOB Financial Year: Connection Error"
            End Try

            ' Attached only after chkCloud.Checked is set from _mPS, so loading does not trigger
            ' the file-clearing handler.
            AddHandler chkCloud.CheckedChanged, AddressOf chkCloud_CheckedChanged
        End Sub

        ''' <summary>
        ''' Saving cannot fail here, so changes are reported as applied in every case.
        ''' </summary>
        Public Function ApplyChanges() As Boolean Implements MPPresenter.IOptionsBase.ApplyChanges
            SaveSettings()
            Return True
        End Function

#End Region

        Public Property MYOBDepositAccNo As String Implements MPPresenter.IOptions_FinExports.MYOBDepositAccNo
            Get
                Return _mYOBDepositAccNo
            End Get
            Set(value As String)
                ' The handler is detached while the editor is written, so a value set by the
                ' presenter is not sent back to it as a user edit.
                RemoveHandler txtMYOBDepositAccNo.EditValueChanged, AddressOf txtMYOBDepositAccNo_EditValueChanged
                _mYOBDepositAccNo = value
                txtMYOBDepositAccNo.EditValue = value
                AddHandler txtMYOBDepositAccNo.EditValueChanged, AddressOf txtMYOBDepositAccNo_EditValueChanged
            End Set
        End Property

        ''' <summary>
        ''' A user edit goes through the property setter, which stores the value and rewrites the
        ''' editor with the handler detached. The value is then sent to the presenter if one exists.
        ''' </summary>
        Private Sub txtMYOBDepositAccNo_EditValueChanged(sender As Object, e As EventArgs)

            MYOBDepositAccNo = CStr(txtMYOBDepositAccNo.EditValue)

            If presenter IsNot Nothing Then presenter.SetMYOBDepositAccNo(MYOBDepositAccNo)

        End Sub

        ''' <summary>
        ''' Same detach, write, reattach pattern as MYOBDepositAccNo, for the Xero key editor.
        ''' </summary>
        Public Property XeroAPIKey As String Implements MPPresenter.IOptions_FinExports.XeroAPIKey
            Get
                Return _xeroAPIKey
            End Get
            Set(value As String)
                RemoveHandler txtXeroAPIKey.EditValueChanged, AddressOf txtXeroAPIKey_EditValueChanged
                _xeroAPIKey = value
                txtXeroAPIKey.EditValue = value
                AddHandler txtXeroAPIKey.EditValueChanged, AddressOf txtXeroAPIKey_EditValueChanged
            End Set
        End Property

        ''' <summary>
        ''' The value is pushed to the presenter only when one exists, which is not the case in the
        ''' designer.
        ''' </summary>
        Private Sub txtXeroAPIKey_EditValueChanged(sender As Object, e As EventArgs)

            XeroAPIKey = CStr(txtXeroAPIKey.EditValue)

            If presenter IsNot Nothing Then presenter.SetXeroAPIKey(XeroAPIKey)

        End Sub


        ''' <summary>
        ''' Same pattern again, for the Xero deposit account editor.
        ''' </summary>
        Public Property XeroDepositAccNo As String Implements MPPresenter.IOptions_FinExports.XeroDepositAccNo
            Get
                Return _xeroDepositAccNo
            End Get
            Set(value As String)
                RemoveHandler txtXeroDepositAccNo.EditValueChanged, AddressOf txtXeroDepositAccNo_EditValueChanged
                _xeroDepositAccNo = value
                txtXeroDepositAccNo.EditValue = value
                AddHandler txtXeroDepositAccNo.EditValueChanged, AddressOf txtXeroDepositAccNo_EditValueChanged
            End Set
        End Property

        Private Sub txtXeroDepositAccNo_EditValueChanged(sender As Object, e As EventArgs)

            XeroDepositAccNo = CStr(txtXeroDepositAccNo.EditValue)

            If presenter IsNot Nothing Then presenter.SetXeroDepositAccNo(XeroDepositAccNo)

        End Sub

        Private Sub LabelControl2_HyperlinkClick(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs) Handles LabelControl2.HyperlinkClick
            ' Opens the clicked link with the system's default handler for it.
            System.Diagnostics.Process.Start(e.Link)
        End Sub

        Private Sub btnCreateXeroCertificate_Click(sender As Object, e As EventArgs) Handles btnCreateXeroCertificate.Click
            Dim fbd As New Windows.Forms.FolderBrowserDialog

            If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Copies the certificate shipped beside the executable into the chosen folder,
                ' overwriting any existing copy. File errors are not caught here.
                IO.File.Copy(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpaxerokey.cer", fbd.SelectedPath & "\bpaxerokey.cer", True)
                MessageBox.Show("Upload this certificate to Xero at the link below.", "Xero certificate created.")
            End If
        End Sub

    End Class
End Namespace
