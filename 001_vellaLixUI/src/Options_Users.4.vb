' Provides the user-maintenance options page: the presenter pushes lookup lists in through the
' IUsers properties, and UsersBindingSource supplies the Users record being edited. Each move to a
' record (PositionChanged) loads the unbound controls from that user, and the checkbox handlers
' write those values back to the current user. ApplyChanges is the single save path: it commits
' pending edits, validates provider rows and the administrator rule, then saves through the
' presenter and reloads the app-wide user and lookup data. The Google calendar buttons each call
' ApplyChanges first and then build a fresh Main helper from the current user's ID, so they work
' against the saved record.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports MPGCal
Imports CalteBex

Namespace vellaLix.UI
Partial Public Class Options_Users
    Inherits XtraUserControl
    Implements IUsers, IOptionsBase

#Region " Form Events "

    Private Sub UsersView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Wiring and permission-based hiding are skipped in the designer, where DesignMode or the
        ' _designMode field is set.
        If Not DesignMode AndAlso Not _designMode Then
            ' Without permission 5000 the permissions group and the "currently editing" label are
            ' hidden; ApplyChanges also runs its administrator check only when this permission is
            ' held.
            If Not Data.PermissionsManager.HasPermission(5000) Then
                lgrpPermissions.Visibility = LayoutVisibility.Never
                lblCurrentlyEditing.Visibility = LayoutVisibility.Never
            End If
            ' All five Google include checkboxes share one handler, which rebuilds the whole flag
            ' value from all of them rather than toggling a single bit.
            AddHandler chkIncApptNotes.EditValueChanged, AddressOf chkGoogleInc_EditValueChanged
            AddHandler chkIncConsultType.EditValueChanged, AddressOf chkGoogleInc_EditValueChanged
            AddHandler chkIncEmail.EditValueChanged, AddressOf chkGoogleInc_EditValueChanged
            AddHandler chkIncPhone.EditValueChanged, AddressOf chkGoogleInc_EditValueChanged
            AddHandler chkIncReferralQty.EditValueChanged, AddressOf chkGoogleInc_EditValueChanged
            SetUserCertLabel()
            _isLoaded = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Replaces the navigator's default Append and, on First/Prev/Next/Last, detaches the
    ''' chkEnabled handler so that loading the next record into the controls doesn't raise it;
    ''' PositionChanged attaches it again.
    ''' </summary>
    Private Sub UsersDataNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles UsersDataNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Append Then
            ' AddNew creates the Users object (raising AddingNew first), and it is given the
            ' presenter's next ID at once so it never exists without a UserID.
            TryCast(Me.UsersBindingSource.AddNew, Users).UserID = Me.UsersPresenter.GetNextUserID
            ' ResetCurrentItem makes the bound controls show the ID just assigned.
            Me.UsersBindingSource.ResetCurrentItem()
            ' Marking the click handled stops the navigator from running its own Append and adding
            ' a second record.
            e.Handled = True
        ElseIf e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.First Or _
            e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Prev Or _
            e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Next Or _
            e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Last Then
            RemoveHandler chkEnabled.CheckedChanged, AddressOf chkEnabled_CheckedChanged
        End If

    End Sub

#Region " Navigation Control  "

    ''' <summary>
    ''' Runs on every move to another record and refreshes all controls that are not data-bound, so
    ''' each user's settings appear without leftovers from the previous one.
    ''' </summary>
    Private Sub UsersBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsersBindingSource.PositionChanged
        Try
            ' Position -1 means the list has no current item; nothing is loaded and the chkEnabled
            ' handler is not attached again.
            If Me.UsersBindingSource.Position <> -1 Then
                Dim tmpUser As Users = CType(Me.UsersBindingSource.Current, Users)
                Me.User = tmpUser
                ' With DeleteObjectOnRemove on, a provider-detail row removed from this XPO
                ' collection is deleted, not just unlinked from the user.
                Me.User.ProviderDetails.DeleteObjectOnRemove = True
                ' Cleared after the record loads, so only typing in the password box from here on
                ' counts as a change.
                Me._passwordChanged = False
                Me.ceReceiveAppointmentChanges.Checked = Me.User.SendEmailOnAppointmentChanges
                Me.ceSendDailyTaskList.Checked = Me.User.SendDailyTaskList
                Me.grdMultipleProviderIDs.DataSource = Me.User.ProviderDetails
                grpGoogleCalSync.Enabled = chkEnableGCalSync.Checked

                ' The Google include flags are held in the user's DefaultA4Printer field; DBNull
                ' is read as 0, which leaves every include checkbox cleared. Example: a stored 5
                ' ticks Phones and ApptNotes under the weights used in
                ' chkGoogleInc_EditValueChanged.
                Dim inc As Config.GoogleSyncIncludes = IIf(IsDBNull(Me.User.DefaultA4Printer), 0, Me.User.DefaultA4Printer)
                chkIncPhone.Checked = inc.HasFlag(Config.GoogleSyncIncludes.Phones)
                chkIncEmail.Checked = inc.HasFlag(Config.GoogleSyncIncludes.Email)
                chkIncConsultType.Checked = inc.HasFlag(Config.GoogleSyncIncludes.ConsultType)
                chkIncReferralQty.Checked = inc.HasFlag(Config.GoogleSyncIncludes.ReferralQty)
                chkIncApptNotes.Checked = inc.HasFlag(Config.GoogleSyncIncludes.ApptNotes)

                ' Index -1 removes the success/failure icon left on the test buttons by the
                ' previous user's checks.
                btnCheckCalendarID.ImageIndex = -1
                btnTestConnection.ImageIndex = -1

                'Medicare Certificate for PIP Claiming
                Me.SetUserCertLabel()


                Me.lblCurrentlyEditing.Text = String.Format("Selected User: {0} ({1} - {2}) ", Me.User.UserFirstLastName, Me.User.UserID, Me.User.RoleName)
                ' The future-appointments button is shown only while the selected user is
                ' disabled.
                If _user.UserEnabled Then
                    Me.btnFutureAppointmentsLayoutControlItem.Visibility = LayoutVisibility.Never
                Else
                    Me.btnFutureAppointmentsLayoutControlItem.Visibility = LayoutVisibility.Always
                End If
                AddHandler chkEnabled.CheckedChanged, AddressOf chkEnabled_CheckedChanged
            End If
        Catch ex As Exception
            ' Any failure while loading the record is shown to the user, and the control stays on
            ' the new position.
            XtraMessageBox.Show(ex.Message, "Error moving to User Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub UserPasswordTextEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserPasswordTextEdit.TextChanged
        Me._passwordChanged = True

    End Sub

#End Region

    ''' <summary>
    ''' Runs before AddNew builds the object, so a new user starts with the same text in both
    ''' password boxes and with Google sync turned off.
    ''' </summary>
    Private Sub UsersBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles UsersBindingSource.AddingNew
        Me.UserPasswordTextEdit.EditValue = "password"
        Me.ConfirmPasswordTextEdit.EditValue = "password"
        Me.chkEnableGCalSync.Checked = False
    End Sub

    Private Sub btnManagePermissions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManagePermissions.Click
        Dim UserPermissions As New PermissionsManagement
        UserPermissions.ShowDialog()
    End Sub

#Region " GOOGLE STUFF "

    Private Sub btnGetAccessCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetAccessCode.Click

        ' Pending edits are saved first, since the helper below is built from nothing but the
        ' user's ID. The Boolean result is not checked, so the Google step goes ahead even when
        ' validation fails.
        ApplyChanges()

        ' A new Main is built for each button press, so no state carries over between the
        ' access-code, token and calendar steps.
        Me._googleCal = Nothing
        Try
            Me._googleCal = New Main(CType(Me.UsersBindingSource.Current, Users).UserID, CType(My.Forms.MainForm, IGCal), My.Application.logGCal)
            _googleCal.RequestAccessCode()
        Catch ex As Exception
            My.Application.ReportException(ex, False)
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Test Connection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        Try
            ' The outer Try catches failures in saving or in building the helper. The inner one
            ' covers the token exchange and gives its own "new Access Code" hint.
            ApplyChanges()

            Me._googleCal = Nothing

            Try
                Me._googleCal = New Main(CType(Me.UsersBindingSource.Current, Users).UserID, CType(My.Forms.MainForm, IGCal), My.Application.logGCal)

                ' must be new
                Dim token As String = _googleCal.GetTokenFromAccessCode

                ' if default worked then either ask the user if connecting is ok, or connect seemlessly.
                If Not String.IsNullOrEmpty(token) Then
                    ' connect silently
                    btnTestConnection.ImageIndex = 1
                    btnTestConnection.Text = "5 - Get Access Token (Succeeded)"
                    ' On success the token goes onto the current bound user, so the next
                    ' ApplyChanges saves it with that record.
                    CType(UsersBindingSource.Current, Users).GoogleToken = token

                Else

                    ' An empty or null token marks the button as failed (image 0) and leaves the
                    ' stored token as it is.
                    btnTestConnection.ImageIndex = 0
                    XtraMessageBox.Show("Error Checking Connection to Google" & ControlChars.CrLf & _
                                        "Please check your login and Access Code", "Connection failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
            Catch ex As Exception
                ' didn't work, may need to request another access token from Google.
                My.Application.ReportException(ex, False)
                XtraMessageBox.Show("Error Checking Credentials - You may need to get a new Access Code", "No Auth Token Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Catch ex As Exception
            My.Application.ReportException(ex, False)
            XtraMessageBox.Show(ex.Message, "Error Checking Credentials/Connecting to Google", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' sync calendars
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCheckCalendarID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckCalendarID.Click

        ' Unlike the other Google buttons, construction of Main here is outside the Try, so a
        ' failure while building it is not caught by this handler.
        ApplyChanges()

        Me._googleCal = Nothing
        Me._googleCal = New Main(CType(Me.UsersBindingSource.Current, Users).UserID, CType(My.Forms.MainForm, IGCal), My.Application.logGCal)

        Try
            ' Image 1 marks success and image 0 failure, the same indexes the token test uses.
            If _googleCal.GCalExists Then
                btnCheckCalendarID.ImageIndex = 1
                btnCheckCalendarID.Text = "6 - Calendar accessible (Succeeded)"
            Else
                btnCheckCalendarID.ImageIndex = 0
                XtraMessageBox.Show("Error Checking Calendar at Google" & ControlChars.CrLf & _
                      "Please check your CalendarID, Login and Access Code", "Connection failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            My.Application.ReportException(ex, False)
            XtraMessageBox.Show(String.Format("Error Checking Calendar at Google{0}{1}", vbCrLf, ex.Message), "Connection failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub

#End Region

#Region " Control Data Entry Validation "

    ''' <summary>
    ''' Shared by both notification checkboxes, since each one needs the user's email address before
    ''' it can be turned on.
    ''' </summary>
    Private Sub ceReceiveAppointmentChanges_CheckedChanged(sender As Object, e As EventArgs) Handles ceReceiveAppointmentChanges.CheckedChanged, ceSendDailyTaskList.CheckedChanged
        Dim cb As CheckEdit = CType(sender, CheckEdit)

        Dim usr As Users = CType(Me.UsersBindingSource.Current, Users)
        If cb.Checked = True Then
            '  verify that we have the user email.  
            Dim UserEmail As String = usr.UserEmailAddress
            ' In Visual Basic, a string compared with Nothing using = also matches an empty
            ' string, so both tests catch a missing address.
            If UserEmail = String.Empty OrElse UserEmail = Nothing Then
                XtraMessageBox.Show("Please make sure that you have provided your e-mail address for this feature to work properly.", "Email Address Required", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Unchecking raises this handler again with Checked False, and that nested call
                ' writes the cleared value before this call goes on.
                cb.Checked = False
            End If
        End If

        ' Both checkbox states are copied every time, whichever box raised the event, so the user
        ' object always matches the two controls.
        CType(Me.UsersBindingSource.Current, Users).SendEmailOnAppointmentChanges = Me.ceReceiveAppointmentChanges.Checked

        CType(Me.UsersBindingSource.Current, Users).SendDailyTaskList = Me.ceSendDailyTaskList.Checked

    End Sub

#End Region

    ''' <summary>
    ''' Applies Updates to User list
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges

        ' With no presenter assigned nothing is validated or saved, and the method still returns
        ' True.
        If Not Me._UsersPresenter Is Nothing Then

            'force updates on the user's collection.
            Me.UsersBindingSource.EndEdit()

            Try
                ' The notification flags are written again from the checkboxes; each write has its
                ' own Try, so a failure on one doesn't stop the other.
                Me._user.SendEmailOnAppointmentChanges = Me.ceReceiveAppointmentChanges.Checked
            Catch ex As Exception
                ' The main form's wait dialog is hidden before each error message here.
                CType(My.Application.OpenForms("MainForm"), MainForm).HideNewWaitDialog()
                XtraMessageBox.Show(ex.Message, "Error saving User Appt Change Notification update", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                Me._user.SendDailyTaskList = Me.ceSendDailyTaskList.Checked
            Catch ex As Exception
                CType(My.Application.OpenForms("MainForm"), MainForm).HideNewWaitDialog()
                XtraMessageBox.Show(ex.Message, "Error saving User Daily Task list Notification update", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Handle a null or empty value stored from User Health Provider ID
            If String.IsNullOrEmpty(_user.UserHealthProviderID) Then
                ' An empty ID is turned into Nothing so an empty string isn't stored for the
                ' provider ID.
                _user.UserHealthProviderID = Nothing
            End If

            Dim bHasNoneAllHF As Boolean = False
            Dim bHasNoLocation As Boolean = False
            ' All provider rows are checked before any message is shown, so a single missing
            ' health fund or location is enough to block the save.
            For Each prvdtl As ProviderDetails In _user.ProviderDetails
                If prvdtl.HealthFundGUID = Guid.Empty Then
                    bHasNoneAllHF = True
                End If
                If IsNothing(prvdtl.Location) Then
                    bHasNoLocation = True
                End If
            Next
            ' disallow save if any of the Heath Fund and Location values are not set                     
            If bHasNoneAllHF Then
                CType(My.Application.OpenForms("MainForm"), MainForm).HideNewWaitDialog()
                XtraMessageBox.Show("Please select a Health Fund before saving a record." & ControlChars.NewLine & ControlChars.NewLine & _
                                    "If your Provider Numbers are the same for all funds, please select <ALL>.", "Missing information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning False tells the caller nothing was saved; no presenter save or reload
                ' happens.
                Return False
            End If
            If bHasNoLocation Then
                CType(My.Application.OpenForms("MainForm"), MainForm).HideNewWaitDialog()
                XtraMessageBox.Show("Please select a Location before saving a record.", "Missing information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' The administrator check runs only for a list of more than one user and only when
            ' permission 5000 is held; otherwise the save goes ahead without it.
            If UserList.Count > 1 AndAlso PermissionsManager.HasPermission(5000) Then
                Dim bHasEnabledSysAdmin As Boolean = False
                For Each usr As Users In Me.UserList
                    ' Looks for a user with RoleID 4 who is also enabled. An RoleID-4 user who is
                    ' disabled does not satisfy the check.
                    If usr.RoleID.Equals(4) AndAlso usr.UserEnabled Then
                        bHasEnabledSysAdmin = True
                        Exit For
                    End If
                Next
                If Not bHasEnabledSysAdmin Then
                    CType(My.Application.OpenForms("MainForm"), MainForm).HideNewWaitDialog()
                    XtraMessageBox.Show("Each Practice must have at least 1 enabled System Administrator." & ControlChars.NewLine & _
                                        "Please set a User to the System Administrator Role and also enabled before proceeding.", "System Admin check", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            '  Added gvPractitionerProviders.PostEditor() to fix a validation issue when a user swichches
            '  from another page to the Users record without shifting focus from the current cell.
            ' ensure we close any grid column in-place entry that is open
            Me.gvPractitionerProviders.PostEditor()

            ' Steps run in order: the presenter saves, SaveSettings runs, the application's user
            ' list is updated, and then the main form reloads its lookups so other screens see the
            ' saved users.
            Me.UsersPresenter.Save(True)
            Me.SaveSettings()
            My.Application.UpdateUsers(False)
            My.Forms.MainForm.ReloadLookups()
            Return True

        End If
        Return True

    End Function

    ''' <summary>
    ''' The certificate check button is enabled only when the current user's stored thumbprint
    ''' matches an installed certificate.
    ''' </summary>
    Private Sub SetUserCertLabel()
        Const YES As Boolean = True
        Select Case UserMedicareCertExists
            Case YES
                Me.lblUserCertificateInstalled.Text = "Installed"
                btnCheckCertificate.Enabled = True
            Case Else
                Me.lblUserCertificateInstalled.Text = "Not Installed"
                btnCheckCertificate.Enabled = False
        End Select
    End Sub

    Private Sub btnCheckCertificate_Click(sender As Object, e As EventArgs) Handles btnCheckCertificate.Click
        ' The stored thumbprint is used to fetch the certificate, which is passed to the WhoAmI
        ' web method. A null or empty identity produces no message at all.
        Dim certIdentity As String = PelvaRio.WebMethods.WhoAmI(CertificateManager.GetCert(User.UserMedicareCertificateThumbprint))
        If Not String.IsNullOrEmpty(certIdentity) Then
            XtraMessageBox.Show("Certificate OK" & vbCrLf & certIdentity, "Certificate OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Installs a .pfx file under a passcode and keeps only the resulting thumbprint on the user;
    ''' the certificate itself is looked up by that thumbprint later.
    ''' </summary>
    Private Sub btnInstallUserMedicareCert_Click(sender As Object, e As EventArgs) Handles btnInstallUserMedicareCert.Click
        Dim certFile As IO.FileInfo = Nothing
        Dim certPasscode As String = Nothing
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2

        Dim fdgOpen As New OpenFileDialog
        fdgOpen.Title = "Select certificate file"
        fdgOpen.Filter = "Claiming Certificate (*.pfx)|*.pfx"
        If fdgOpen.ShowDialog = DialogResult.OK Then

            certFile = New IO.FileInfo(fdgOpen.FileName)

            Dim PasscodeDlg As New PasswordDialog
            If PasscodeDlg.ShowDialog = DialogResult.OK Then
                certPasscode = PasscodeDlg.Passcode
                Try
                    ' A CryptographicException here is reported as a wrong password. Other
                    ' exceptions are not caught by this handler.
                    cert = MPCertificateUtil.InstallCertificate(certFile, certPasscode)
                    User.UserMedicareCertificateThumbprint = cert.Thumbprint
                Catch ex As Security.Cryptography.CryptographicException
                    XtraMessageBox.Show("The password entered was incorrect.", "Installation failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            PasscodeDlg = Nothing
        End If

        fdgOpen = Nothing

        ' The label is refreshed on every path, including a cancelled dialog or a failed install,
        ' so it always shows what the stored thumbprint currently finds.
        SetUserCertLabel()

    End Sub

    ''' <summary>
    ''' Reads the current User each time, so the result changes when the selected record changes.
    ''' </summary>
    Private ReadOnly Property UserMedicareCertExists As Boolean
        Get
            Return MPCertificateUtil.HasCertificate(User.UserMedicareCertificateThumbprint)
        End Get
    End Property

    ''' <summary>
    ''' Hooked to CheckStateChanged rather than CheckedChanged, and it only switches the editors'
    ''' Enabled state.
    ''' </summary>
    Private Sub chkUseBusinessBankingInfo_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseBusinessBankingInfo.CheckStateChanged
        SetBankingInfoAccess()
    End Sub

    Private Sub SetBankingInfoAccess()
        ' While business banking details are used, all four personal banking editors are locked.
        txtUserAccountName.Enabled = Not chkUseBusinessBankingInfo.Checked
        txtUserAccountNumber.Enabled = Not chkUseBusinessBankingInfo.Checked
        txtUserBankBranch.Enabled = Not chkUseBusinessBankingInfo.Checked
        txtUserBSB.Enabled = Not chkUseBusinessBankingInfo.Checked
    End Sub

    Private Sub chkUseBusinessABN_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseBusinessABN.CheckedChanged
        ABNControlUpdate()
    End Sub

    Private Sub chkUseBusinessMedicareCertificate_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseBusinessMedicareCertificate.CheckedChanged
        ' Ticking the business-certificate option disables the whole user certificate group.
        lgrpUserMedicareCertificate.Enabled = Not chkUseBusinessMedicareCertificate.Checked
    End Sub

    ''' <summary>
    ''' Runs before the new role is committed. Cancelling either the warning or the preview sets
    ''' e.Cancel, so the lookup keeps its old role.
    ''' </summary>
    Private Sub RoleIDLookupEdit_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RoleIDLookupEdit.EditValueChanging
        If XtraMessageBox.Show("Changing a Users Role will update the Users access to Client records." & ControlChars.NewLine & "Do you wish to continue?", "*WARNING*", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
            Dim clntAccessHelper As New ClientAccessHelper()
            ' This call and the one after the preview differ only in the second argument: True
            ' gives the preview pass shown to the user, False gives the pass whose results are
            ' reported as applied.
            Dim clientAccessDetailedResults As List(Of ClientAccessHelper.ClientAccessDetailedResults) = clntAccessHelper.SetDefaultClientAccessPermissions(CInt(e.NewValue), True, False, User, Nothing)
            Dim msg As String = String.Format("User ID - User Name - Demographics - History - Consultations - Documents{0}", vbCrLf)
            ' display preview changes
            For Each result As ClientAccessHelper.ClientAccessDetailedResults In clientAccessDetailedResults
                ' Each result adds one line of six dash-separated fields, matching the header line
                ' built above.
                msg = msg & String.Format("{0} - {1} - {2} - {3} - {4} - {5}{6}", result.UserID, result.UserName, result.Demographics, result.History, result.Consultations, result.Documents, vbCrLf)
            Next
            msg = msg & String.Format("{0}Apply these changes?{0}Yes to apply, No to abort.", vbCrLf)
            If XtraMessageBox.Show(msg, "Preview - Records to be updated", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' A fresh helper is created for the applying pass, so nothing is shared with the
                ' preview call.
                clntAccessHelper = New ClientAccessHelper()
                clientAccessDetailedResults = clntAccessHelper.SetDefaultClientAccessPermissions(CInt(e.NewValue), False, False, User, Nothing)
                ' display post changes
                msg = String.Format("User ID - User Name - Demographics - History - Consultations - Documents{0}", vbCrLf)
                For Each result As ClientAccessHelper.ClientAccessDetailedResults In clientAccessDetailedResults
                    msg = msg & String.Format("{0} - {1} - {2} - {3} - {4} - {5}{6}", result.UserID, result.UserName, result.Demographics, result.History, result.Consultations, result.Documents, vbCrLf)
                Next
                XtraMessageBox.Show(msg, "Records updated")
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub gvPractitionerProviders_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvPractitionerProviders.InitNewRow

        ' Each new provider row gets the current user's ID.
        Me.gvPractitionerProviders.SetFocusedRowCellValue(Me.colUserID, User.UserID)

    End Sub

    Private Sub gvPractitionerProviders_BeforeLeaveRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles gvPractitionerProviders.BeforeLeaveRow
        ' Focus cannot leave a provider row while its health fund cell is DBNull. ApplyChanges
        ' checks the same field again on the whole collection before saving.
        If IsDBNull(Me.gvPractitionerProviders.GetFocusedRowCellValue(Me.colHealthFundGUID)) Then
            XtraMessageBox.Show("Please select a Health Fund before adding a record." & ControlChars.NewLine & ControlChars.NewLine & _
                                "If your Provider Numbers are the same for all funds, please select <ALL>.", "Missing information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Allow = False
            Exit Sub
        End If
    End Sub


    Private Sub lnkGoogle_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkGoogle.OpenLink
        Try
            ' Failures to open the help page are ignored, so a missing browser doesn't raise an
            ' error here.
            Process.Start("http://docs.example/module_2_15_17_3.htm")
        Catch ex As Exception ''ok to continue

        End Try

    End Sub

    Private Sub chkEnableGCalSync_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnableGCalSync.CheckedChanged
        ' The same rule is applied in PositionChanged, so the sync group follows the checkbox on
        ' load and when it is toggled.
        grpGoogleCalSync.Enabled = chkEnableGCalSync.Checked
    End Sub

    ''' <summary>
    ''' Builds the flag value from fixed weights: Phone 1, Email 2, ApptNotes 4, ConsultType 8,
    ''' ReferralQty 16. Example: Email and ReferralQty give 2 + 16 = 18. These weights must match
    ''' Config.GoogleSyncIncludes, because PositionChanged reads the value back with HasFlag.
    ''' </summary>
    Private Sub chkGoogleInc_EditValueChanged(sender As Object, e As EventArgs)
        Dim chkInc As Integer = 0
        If chkIncPhone.Checked Then chkInc += 1
        If chkIncEmail.Checked Then chkInc += 2
        If chkIncConsultType.Checked Then chkInc += 8
        If chkIncReferralQty.Checked Then chkInc += 16
        If chkIncApptNotes.Checked Then chkInc += 4

        'store in DefaultA4Printer as silly legacy decision
        User.DefaultA4Printer = chkInc
    End Sub

    Private Sub chkTyroMerchantID_CheckedChanged(sender As Object, e As EventArgs) Handles chkTyroMerchantID.CheckedChanged
        ' Ticking this box disables the user's own merchant ID entry.
        lciUserTyroMerchantID.Enabled = Not chkTyroMerchantID.Checked
    End Sub

#Region "IUsers "

    ''' <summary>
    ''' Set by the presenter; it binds the email template dropdown, showing TemplateName and storing
    ''' TemplateID.
    ''' </summary>
    Public WriteOnly Property EmailTemplateList() As DevExpress.Xpo.XPCollection(Of Data.Templates) Implements IUsers.EmailTemplateList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Templates))
            With Me.ddTemplatesEmail.Properties
                .DataSource = value
                .DisplayMember = "TemplateName"
                .ValueMember = "TemplateID"
            End With
        End Set
    End Property

    Public WriteOnly Property MedicareAuthGroupList() As DevExpress.Xpo.XPCollection(Of MedicareAuthGroup) Implements IUsers.MedicareAuthGroupList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of MedicareAuthGroup))
            ' Only ValueMember is set for the auth-group lookup; its display member is not set
            ' here.
            With Me.AuthGroupLookUpEdit
                .DataSource = value
                .ValueMember = "AuthGroupId"
            End With
        End Set
    End Property

    Public WriteOnly Property HealthFundList() As DevExpress.Xpo.XPCollection(Of HealthFund) Implements IUsers.HealthFundList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of HealthFund))
            With Me.HealthFundLookupEdit
                .DataSource = value
                .DisplayMember = "HealthFund_" 'GuessUnderScoreFromSelectParentheses
                .ValueMember = "HealthFundGUID"
            End With

        End Set
    End Property

    Public WriteOnly Property LocationsList() As DevExpress.Xpo.XPCollection(Of Data.Locations) Implements IUsers.LocationsList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Locations))
            With Me.LocationLookupEdit
                .DataSource = value
                .DisplayMember = "Location"
                .ValueMember = "LocationID"
            End With
        End Set
    End Property

    ''' <summary>
    ''' The getter reads straight from the presenter, not from the lookup's DataSource, so it
    ''' returns the presenter's list even if a different list was bound.
    ''' </summary>
    Public Property RoleList() As DevExpress.Xpo.XPCollection(Of Role) Implements IUsers.RoleList
        Get
            Return _UsersPresenter.RoleList()
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Role))
            Me.RoleIDLookupEdit.Properties.DataSource = value
            Me.RoleIDLookupEdit.Properties.ShowHeader = False
        End Set
    End Property

#End Region


#Region "Settings"
    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings


    End Sub

    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings

    End Sub

#End Region

    ''' <summary>
    ''' Delete clears the chosen email template and sets the value to Nothing, since the dropdown
    ''' itself gives no empty choice.
    ''' </summary>
    Private Sub ddTemplatesEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles ddTemplatesEmail.KeyDown
        If e.KeyCode = Keys.Delete Then
            ddTemplatesEmail.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same clearing behaviour for the SMS template dropdown.
    ''' </summary>
    Private Sub ddTemplatesSMS_KeyDown(sender As Object, e As KeyEventArgs) Handles ddTemplatesSMS.KeyDown
        If e.KeyCode = Keys.Delete Then
            ddTemplatesSMS.EditValue = Nothing
        End If
    End Sub

End Class
End Namespace
