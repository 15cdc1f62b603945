' Provides the MailChimp options page, where the API key and list ID are held only in two text
' boxes exposed as properties. Settings load from and save to database options named
' "MailChimpAPIKey" and "MailChimpListID". The presenter is created in the constructor with this
' form as its view, and both buttons await it: one tests the credentials and the other syncs
' clients. When the application's MailChimp logging flag is set, LoadSettings picks a log file on
' the desktop and LogMC appends lines to it.
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class Options_MailChimp
    Implements IOptionsBase
    Implements IOptions_MailChimp
    Private presenter As MPPresenter.Options_MailChimpPresenter
    ''' <summary>
    ''' Holds the log file path, which is assigned only in LoadSettings while logging is on and
    ''' otherwise stays Nothing.
    ''' </summary>
    Private logFile As String
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        btnTestConnection.ImageLocation = ImageLocation.MiddleCenter
        ' Passes this form as the view, after InitializeComponent, so the controls behind APIKey
        ' and ListID already exist.
        presenter = New MPPresenter.Options_MailChimpPresenter(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        ' Missing options fall back to the empty string, which the test button treats as not
        ' populated.
        APIKey = CalteBex.Config.getDBOptionValue("MailChimpAPIKey", "")
        ListID = CalteBex.Config.getDBOptionValue("MailChimpListID", "")
        If My.MyApplication.logMailChimp Then
            logFile = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "mclog.txt")
            ' Only the key's length is logged, never its text.
            LogMC("APIKey Length: " & APIKey.Length)
            LogMC("ListID: " + ListID)
        End If
    End Sub

    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        CalteBex.Config.setDBOptionValue("MailChimpAPIKey", APIKey)
        CalteBex.Config.setDBOptionValue("MailChimpListID", ListID)
    End Sub

    Private Sub lnkFindMyAPIKey_OpenLink(sender As Object, e As Controls.OpenLinkEventArgs) Handles lnkFindMyAPIKey.OpenLink
        Try
            ' If the browser cannot be started, the same address is shown in an information box
            ' instead.
            System.Diagnostics.Process.Start("http://kb.mailchimp.com/article/where-can-i-find-my-api-key/")
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to start your web browser - please visit http://kb.mailchimp.com/article/where-can-i-find-my-api-key/ for more information", "MelreLio", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub lnklistID_OpenLink(sender As Object, e As Controls.OpenLinkEventArgs) Handles lnklistID.OpenLink
        Try
            System.Diagnostics.Process.Start("http://kb.mailchimp.com/article/how-can-i-find-my-list-id")
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to start your web browser - please visit http://kb.mailchimp.com/article/how-can-i-find-my-list-id for more information", "MelreLio", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End Try
    End Sub

    Public Property APIKey As String Implements IOptions_MailChimp.APIKey
        Get
            ' Reads straight from the text box, so this returns whatever is currently typed,
            ' whether saved or not.
            Return txtAPIKey.Text
        End Get
        Set(value As String)
            txtAPIKey.Text = value
        End Set
    End Property

    Public Property ListID As String Implements IOptions_MailChimp.ListID
        Get
            Return txtListID.Text
        End Get
        Set(value As String)
            txtListID.Text = value
        End Set
    End Property

    Public Sub LogMC(message As String) Implements IOptions_MailChimp.LogMC
        If My.MyApplication.logMailChimp Then
          Try
            ' Any write error is swallowed, including one from a log path that was never set, so
            ' logging never interrupts the caller.
            My.Computer.FileSystem.WriteAllText(logFile, message + vbCrLf, True)
          Catch ex As Exception

          End Try
        End If
    End Sub

    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        ' Always returns False after saving.
        SaveSettings()
        Return False
    End Function

    Private Async Sub btnTestConnection_Click(sender As Object, e As EventArgs) Handles btnTestConnection.Click
        Try
            ' Saving comes before the empty check, so blank fields are still stored even when the
            ' test is refused.
            SaveSettings()
            If APIKey.Length = 0 OrElse ListID.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("API Key and List ID must be populated before proceeding", "Missing Information", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim result = Await presenter.TestCredentials()
            ' On success the button shows the ok image and puts the returned count in its text.
            ' For example, a result of 42 gives "Test Credentials (Succeeded) 42 Subscribed in
            ' your list".
            btnTestConnection.Image = My.Resources.ok_16
            btnTestConnection.Text = String.Format("Test Credentials (Succeeded) {0} Subscribed in your list ", result)
            LogMC("Subscribers: " + result)
        Catch ex As Exception
            ' A failure from saving or from the presenter is shown and logged with its stack
            ' trace, and the button keeps its earlier image and text.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error Checking Credentials/Connecting to MailChimp", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            LogMC("Error: " + ex.Message + vbCrLf + ex.StackTrace)
            Exit Sub
        End Try
    End Sub

    Private Async Sub btnProcess_Click(sender As Object, e As EventArgs) Handles btnProcess.Click
        Try
            LogMC("Process Start")
            MainForm.ShowNewWaitDialog("Syncing your Client list with MailChimp")
            Dim result = Await presenter.SyncClients()
            ' The wait dialog is hidden on this path and again in the handler, so a failed sync
            ' does not leave it open.
            MainForm.HideNewWaitDialog()
            LogMC("Process End")
            ' The presenter's returned text is shown unchanged as the sync summary.
            DevExpress.XtraEditors.XtraMessageBox.Show(result, "MelreLio - MailChimp Sync Results", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception
            MainForm.HideNewWaitDialog()
            LogMC("Process Error: " + ex.Message + vbCrLf + ex.StackTrace)
            DevExpress.XtraEditors.XtraMessageBox.Show("Error syncing with MailChimp" + vbCrLf + ex.Message, "MelreLio - MailChimp", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

End Class
End Namespace
