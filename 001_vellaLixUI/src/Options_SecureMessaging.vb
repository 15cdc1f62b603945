' Options page that edits secure messaging settings for ReferralNet, Argus and VelviTia, all held
' on My.MyApplication.MPS. The hosting options view calls LoadSettings to fill the editors, and
' SaveSettings or ApplyChanges to copy the editor values back. Each service's Active checkbox
' turns that service's editors on or off, both when the page loads and whenever the box changes.
' The two folder pickers write the chosen folder to MPS and the registry at once, and the incoming
' folder also reloads the watcher of an open appointment book. Buttons test the Argus connection
' from the stored settings and run a referrer ID update.
Imports DevExpress.XtraEditors.Controls

Imports PelvaRio.CertificateUtil
Imports Nehta.VendorLibraryClient.HI.ClientCertificateManagement
Imports CalteBex
Imports DevExpress.XtraEditors
Imports MPHL7.HL7_ArgusWeb
Imports vellaLix.MPPresenter
Namespace vellaLix.UI
''' <summary>
''' Options page for ReferralNet, Argus and VelviTia messaging. LoadSettings and SaveSettings
''' move values between the editors and My.MyApplication.MPS. The two folder pickers are the
''' exception: they store their choice the moment it is made.
''' </summary>
Public Class Options_SecureMessaging
    Implements IOptionsBase

    ''' <summary>
    ''' Parent view handed in through the constructor and exposed by MyOptionsView.
    ''' </summary>
    Private _MyOptionsView As OptionsView
    ''' <summary>
    ''' Thumbprint checked by RefreshRefNetCertStatus; stays Nothing until a caller sets
    ''' ReferralNetCertificateThumbprint.
    ''' </summary>
    Private _ReferralNetCertificateThumbprint As String

    ''' <summary>
    ''' Load can only disable editors, based on the stored MPS flags. Editors are enabled again only
    ''' through the CheckedChanged handlers when a box is ticked.
    ''' </summary>
    Private Sub SecureMessaging_Load(sender As Object, e As EventArgs) Handles Me.Load

        If My.MyApplication.MPS.ReferralNetActive = False Then
            ReferralNetPasswordLayoutControlItem.Control.Enabled = False
            ReferralNetUserIDLayoutControlItem.Control.Enabled = False
        End If
        If My.MyApplication.MPS.ArgusActive = False Then
            ' For Argus only the computer-name and password items are disabled here; the hostname,
            ' port and username editors stay as they are.
            ArgusDatabaseComputerNameLayoutControlItem.Control.Enabled = False
            ArgusPasswordLayoutControlItem.Control.Enabled = False
        End If

        If My.MyApplication.MPS.VelviTiaActive = False Then
            CapricornHTTPPortLayoutItem.Control.Enabled = False
            MONamespaceIDLayoutItem.Control.Enabled = False
            MOUniversalIDLayoutItem.Control.Enabled = False
            CapricornServerLayoutItem.Control.Enabled = False
            MOOutputFolderLayoutItem.Control.Enabled = False
        End If

        ' At load time the thumbprint is often still empty, and then the status label keeps its
        ' designer text.
        RefreshRefNetCertStatus()

    End Sub

    Private Sub ArgusHelpHyperLinkEdit_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ArgusHelpHyperLinkEdit.OpenLink
        Try
            ' Passing an address to Process.Start opens it in the default browser. If that fails,
            ' the catch shows the same address so the user can type it in.
            Process.Start("http://help.example/OptArgus.htm")
        Catch ex As Exception
            MessageBox.Show("Clinic Suite was Unable to start your web browser to visit the site http://help.example/OptArgus.htm" & vbCrLf & "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ReferralNetHelpHyperLinkEdit_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ReferralNetHelpHyperLinkEdit.OpenLink
        Try
            Process.Start("http://help.example/OptReferralNet.htm")
        Catch ex As Exception
            MessageBox.Show("Clinic Suite was Unable to start your web browser to visit the site http://help.example/OptReferralNet.htm" & vbCrLf & "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub VelviTiaHelpHyperLinkEdit_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles VelviTiaHelpHyperLinkEdit.OpenLink
        Try
            Process.Start("http://help.example/OptMedicalObject.htm")
        Catch ex As Exception
            MessageBox.Show("Clinic Suite was Unable to start your web browser to visit the site http://help.example/OptMedicalObject.htm" & vbCrLf & "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub chkArgusActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkArgusActive.CheckedChanged
        ' Takes effect as soon as the box changes, before anything is saved; it mirrors the
        ' disabling done in the Load handler.
        Dim myVal As Boolean = chkArgusActive.Checked
        ArgusDatabaseComputerNameLayoutControlItem.Control.Enabled = myVal
        ArgusPasswordLayoutControlItem.Control.Enabled = myVal
    End Sub

    Private Sub chkReferralNetActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkReferralNetActive.CheckedChanged
        Dim myVal As Boolean = chkReferralNetActive.Checked
        ReferralNetPasswordLayoutControlItem.Control.Enabled = myVal
        ReferralNetUserIDLayoutControlItem.Control.Enabled = myVal
    End Sub

    Private Sub btnMedObjectsDropFolder_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnMedObjectsDropFolder.ButtonClick
        SelectVelviTiaDropFolder()
    End Sub

    ''' <summary>
    ''' Unlike the other editors, the drop folder is stored the moment it is chosen, so it persists
    ''' even if SaveSettings is never called.
    ''' </summary>
    Private Sub SelectVelviTiaDropFolder()

        Dim FolderBrowserDialog1 = New FolderBrowserDialog()

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Guards against an empty path, so a cancelled or blank choice leaves both the editor
            ' and the stored value unchanged.
            If FolderBrowserDialog1.SelectedPath.Length > 0 Then
                btnMedObjectsDropFolder.Text = FolderBrowserDialog1.SelectedPath
                My.MyApplication.MPS.VelviTiaDropFolder = FolderBrowserDialog1.SelectedPath
                ' Written to the registry under the key "VelviTiaDropFolder". SaveSettings later
                ' copies the editor's EditValue back into MPS as well.
                MPPresenter.MPSettings.SetRegistryValue("VelviTiaDropFolder", FolderBrowserDialog1.SelectedPath)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies each MPS value into its editor. Setting a checkbox EditValue may raise its
    ''' CheckedChanged handler, which then enables or disables that service's editors.
    ''' </summary>
    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings

        With My.MyApplication.MPS
            chkReferralNetActive.EditValue = .ReferralNetActive
            ReferralNetUserIDTextEdit.EditValue = .ReferralNetID
            ReferralNetPasswordTextEdit.EditValue = .ReferralNetPassword

            chkArgusActive.EditValue = .ArgusActive
            ArgusServerHostnameTextEdit.EditValue = .ArgusServerHostname
            ArgusServerPortTextEdit.EditValue = .ArgusServerPort
            ArgusClientUsernameTextEdit.EditValue = .ArgusClientUsername
            ArgusClientPasswordTextEdit.EditValue = .ArgusClientPassword

            chkVelviTiaActive.EditValue = .VelviTiaActive
            btnMedObjectsDropFolder.EditValue = .VelviTiaDropFolder
            MONameSpaceIDTextEdit.EditValue = .VelviTiaNameSpaceID
            MOUniversalIDTextEdit.EditValue = .VelviTiaUniversalID
            CapricornServerAddressTextEdit.EditValue = .CapricornServerAddress
            CapricornHTTPPortTextEdit.EditValue = .CapricornHTTPPort

            IncomingFolderButtonEdit.EditValue = .SecureMessagesIncomingFolder

            chkNotifications.EditValue = .SecureMessageNotifications

        End With

        ' The site name is read from a database option rather than MPS, with "Not Set" passed as
        ' the fallback.
        txtSiteName.EditValue = CalteBex.Config.getDBOptionValue("ArgusSiteName", "Not Set")

    End Sub

    ''' <summary>
    ''' EditValue is an Object, so each assignment depends on the late-bound conversion to the
    ''' property's type. A Nothing value converts to False for the Boolean flags.
    ''' </summary>
    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings

        With My.MyApplication.MPS

            .ReferralNetActive = chkReferralNetActive.EditValue
            .ReferralNetID = ReferralNetUserIDTextEdit.EditValue
            .ReferralNetPassword = ReferralNetPasswordTextEdit.EditValue

            .ArgusActive = chkArgusActive.EditValue
            .ArgusServerHostname = ArgusServerHostnameTextEdit.EditValue
            .ArgusClientUsername = ArgusClientUsernameTextEdit.EditValue
            .ArgusClientPassword = ArgusClientPasswordTextEdit.EditValue
            .ArgusServerPort = ArgusServerPortTextEdit.EditValue

            .VelviTiaActive = chkVelviTiaActive.EditValue
            .VelviTiaDropFolder = btnMedObjectsDropFolder.EditValue
            .VelviTiaNameSpaceID = MONameSpaceIDTextEdit.EditValue
            .VelviTiaUniversalID = MOUniversalIDTextEdit.EditValue
            .CapricornServerAddress = CapricornServerAddressTextEdit.EditValue
            .CapricornHTTPPort = CapricornHTTPPortTextEdit.EditValue

            .SecureMessagesIncomingFolder = IncomingFolderButtonEdit.EditValue

            .SecureMessageNotifications = chkNotifications.EditValue

        End With

        ' Written through Config.SetRegistryValue under the same key that LoadSettings reads with
        ' getDBOptionValue.
        CalteBex.Config.SetRegistryValue("ArgusSiteName", txtSiteName.EditValue)

    End Sub

    Private Sub chkVelviTiaActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkVelviTiaActive.CheckedChanged
        Dim myVal As Boolean = chkVelviTiaActive.Checked
        CapricornServerLayoutItem.Control.Enabled = myVal
        CapricornHTTPPortLayoutItem.Control.Enabled = myVal
        MOUniversalIDLayoutItem.Control.Enabled = myVal
        MONamespaceIDLayoutItem.Control.Enabled = myVal
        MOOutputFolderLayoutItem.Control.Enabled = myVal
        ' Tells the open form named "MainForm" about the change straight away, without waiting for
        ' SaveSettings.
        DirectCast(My.Application.OpenForms("MainForm"), MainForm).EnableVelviTia(myVal)
    End Sub

    ''' <summary>
    ''' MyParent is the form that called this UserControl. Also responisble for managing this UC.
    ''' </summary>
    Property MyOptionsView As OptionsView
        Get
            ' Plain backing-field access with no side effects.
            Return _MyOptionsView
        End Get
        Set(OptionsView As OptionsView)
            _MyOptionsView = OptionsView
        End Set
    End Property

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before anything else
    ''' touches them.
    ''' </summary>
    Public Sub New(ByVal MyParent As OptionsView)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        MyOptionsView = MyParent
    End Sub


    Public Property ReferralNetCertificateThumbprint As String
        Get
            ' Setting this does not refresh the status label; call RefreshRefNetCertStatus
            ' afterwards to update it.
            Return _ReferralNetCertificateThumbprint
        End Get
        Set(value As String)
            _ReferralNetCertificateThumbprint = value
        End Set
    End Property

    Public Sub RefreshRefNetCertStatus()


        ' With an empty or Nothing thumbprint the label is left untouched. Otherwise it shows
        ' "Installed" or "Not Installed" depending on whether MPCertificateUtil.HasCertificate
        ' finds it.
        If Not String.IsNullOrEmpty(_ReferralNetCertificateThumbprint) Then

            If MPCertificateUtil.HasCertificate(_ReferralNetCertificateThumbprint) Then
                ReferralNetCertificateStatus.Text = "Installed"
            Else
                ReferralNetCertificateStatus.Text = "Not Installed"
            End If

        End If

    End Sub


    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        ' Delegates the save to SaveSettings and does no checking of its own.
        SaveSettings()
    End Function

    ' Argus

    Private Sub btnArgusTestConnection_Click(sender As Object, e As EventArgs) Handles btnArgusTestConnection.Click

        ' The test uses the stored MPS values, not the editors, so edits made on this page are
        ' only tested after they have been saved.
        Dim mConnection As New MPHL7.HL7_ArgusWeb
        Dim msg As String = ""
        ' Hostname and port are joined by a colon in front of the fixed service path. For example,
        ' host srv with port 5000 gives srv:5000 followed by
        ' /ArgusWebServiceAPI/ArgusWebServiceAPI_V2.
        Dim url As String = String.Format("http://{0}:{1}/ArgusWebServiceAPI/ArgusWebServiceAPI_V2", My.MyApplication.MPS.ArgusServerHostname, My.MyApplication.MPS.ArgusServerPort)

        ' Init gets msg by reference, and whatever text it holds afterwards appears in the warning
        ' along with the URL.
        If mConnection.Init(My.MyApplication.MPS.ArgusClientUsername, My.MyApplication.MPS.ArgusClientPassword, url, msg) = False Then
            ' The button image keeps the last result, a cancel icon for failure or an ok icon for
            ' success, until the next test.
            btnArgusTestConnection.Image = My.Resources.cancel_16
            XtraMessageBox.Show($"Error connecting to Argus {vbCrLf}URL:{url}{vbCrLf}{msg}", "Clinic Suite - Argus Connection", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            btnArgusTestConnection.Image = My.Resources.ok_16
            XtraMessageBox.Show("Connection succeeded", "Argus Connection Test", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Same immediate-store pattern as the drop folder. Here the registry key is
    ''' "ArgusIncomingFolder", although the MPS property is SecureMessagesIncomingFolder.
    ''' </summary>
    Private Sub btnArgusIncomingFolder_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles IncomingFolderButtonEdit.ButtonClick

        Dim FolderBrowserDialog1 = New FolderBrowserDialog()

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim folder As String = FolderBrowserDialog1.SelectedPath
            If folder.Length > 0 Then
                IncomingFolderButtonEdit.Text = folder
                My.MyApplication.MPS.SecureMessagesIncomingFolder = folder
                MPSettings.SetRegistryValue("ArgusIncomingFolder", folder)

                ' Update watcher in any open calendars
                If Not IsNothing(DirectCast(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView)) Then
                    ' Only an open AppointmentBookView is told to reload its Argus folder watcher.
                    ' If none is open, the new folder is simply stored.
                    DirectCast(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView).LoadArgusFolderWatcher()
                End If

            End If
        End If


    End Sub

    Private Sub btnUpdateArgusIDs_Click(sender As Object, e As EventArgs) Handles btnUpdateArgusIDs.Click
        ' Nothing changes unless the user answers OK to the confirmation.
        If XtraMessageBox.Show("Update Referrers Argus Email to new ID's (Argus V5 & prior, to V6/7)" & vbCrLf & vbCrLf & "Continue?", "Referrer Update", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            Dim Updater As New vellaLix.MPPresenter.ArgusUpdater
            ' The updater works from the MPS settings object, and its ReferrerResults then feed
            ' the modal summary window.
            Updater.Update(My.MyApplication.MPS)
            Dim summaryWindow As New ArgusIDUpdateSummary(Updater.ReferrerResults)
            summaryWindow.ShowDialog()
        End If
    End Sub
End Class
End Namespace
