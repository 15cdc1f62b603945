' Backs the reminders options page by moving SMS-provider and SMTP email settings between
' My.MyApplication.MPS and the form's DevExpress editors. LoadSettings fills the editors,
' SaveSettings writes them back, and ApplyChanges just calls SaveSettings. The test and balance
' buttons call SaveSettings first, so MPS matches the form before anything is sent. Picking a
' provider in rgrpSMSProvider swaps the visible layout group, and the disable-replies checkbox
' writes to MPS as soon as it changes.
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Namespace vellaLix.UI
Public Class Options_Reminders
    Implements IOptionsBase


	''' <summary>
	''' Copies each MPS value into its editor, then reads the country code from the database options
	''' store, defaulting to an empty string.
	''' </summary>
	Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
		With My.MyApplication.MPS

			SMSGlobalUsernameUnEncryptedTextEdit.EditValue = .SMSAUUsername
			SMSGlobalPasswordUnencryptedTextEdit.EditValue = .SMSAUPassword
			SMSWarningBalance.EditValue = .SMSBalanceThreshold
			rgrpSMSGlobalReplies.EditValue = .SMSGlobalReplies
			SMSHeaderTextEdit.EditValue = .SMSHeader

			txtSMTPPassword.EditValue = .SMTPPassword
			txtSMTPPort.EditValue = .SMTPPort
			txtSMTPServer.EditValue = .SMTPServer
			txtSMTPTimeout.EditValue = .SMTPTimeout
			txtSMTPUsername.EditValue = .SMTPUsername
			chkUseSSL.EditValue = .SMTPUseSSL

			SendFromEmailAddressTextEdit.EditValue = .UserEmailAddress
			rgrpSMSProvider.EditValue = .SMSProvider

			'SMS Central Options
			SMSCentralPasswordTextEdit.EditValue = .SMSCentralPassword
			SMSCentralUsernameTextEdit.EditValue = .SMSCentralUsername
			chkDisableAllReplies.Checked = .DisableAllReplies

			'MessageMedia Options
			textEditMessageMediaUsername.EditValue = .MessageMediaUsername
			checkEditMessageMediaCheckReplies.Checked = .MessageMediaCheckReplies
			checkEditMessageMediaCreditWarning.Checked = .MessageMediaCreditWarning
			textEditMessageMediaCreditWarningCredits.EditValue = .MessageMediaCreditWarningCredits
			checkEditMessageMediaAppointmentBookCreditWarning.Checked = .MessageMediaAppointmentBookCreditWarning

		End With

		' The country code is only read here; SaveSettings never writes it back.
		txtCountryCode.EditValue = CalteBex.Config.getDBOptionValue("CountryCode", "")

		' The handler is attached only after EditValue has been set above, so loading a stored
		' value of 3 does not pop up the scheduler warning.
		AddHandler rgrpSMSGlobalReplies.EditValueChanged, AddressOf rgrpSMSGlobalReplies_EditValueChanged
	End Sub

	''' <summary>
	''' Usernames and passwords are taken from .Text and the other values from EditValue. A blank or
	''' non-numeric value in a numeric editor makes its CInt throw, and nothing here catches it.
	''' </summary>
	Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
		With My.MyApplication.MPS
			.SMSAUUsername = SMSGlobalUsernameUnEncryptedTextEdit.Text
			.SMSAUPassword = SMSGlobalPasswordUnencryptedTextEdit.Text
			.SMSBalanceThreshold = CInt(SMSWarningBalance.EditValue)
			.SMSGlobalReplies = CInt(rgrpSMSGlobalReplies.EditValue)
			.SMSHeader = CStr(SMSHeaderTextEdit.EditValue)

			.SMTPPassword = CStr(txtSMTPPassword.EditValue)
			.SMTPPort = CInt(txtSMTPPort.EditValue)
			.SMTPServer = CStr(txtSMTPServer.EditValue)
			.SMTPTimeout = CInt(txtSMTPTimeout.EditValue)
			.SMTPUsername = CStr(txtSMTPUsername.EditValue)
			.SMTPUseSSL = CBool(chkUseSSL.EditValue)

			.UserEmailAddress = CStr(SendFromEmailAddressTextEdit.EditValue)
			.SMSProvider = CStr(rgrpSMSProvider.EditValue)

			'SMS Central Options
			.SMSCentralPassword = CStr(SMSCentralPasswordTextEdit.EditValue)
			.SMSCentralUsername = CStr(SMSCentralUsernameTextEdit.EditValue)
			.DisableAllReplies = chkDisableAllReplies.Checked

			'MessageMedia Options
			.MessageMediaUsername = CStr(textEditMessageMediaUsername.EditValue)
			.MessageMediaCheckReplies = checkEditMessageMediaCheckReplies.Checked
			.MessageMediaCreditWarning = checkEditMessageMediaCreditWarning.Checked
            .MessageMediaCreditWarningCredits = CInt(textEditMessageMediaCreditWarningCredits.EditValue)
            .MessageMediaAppointmentBookCreditWarning = checkEditMessageMediaAppointmentBookCreditWarning.Checked

		End With

	End Sub

	''' <summary>
	''' Commits the page by calling SaveSettings.
	''' </summary>
	Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
		Call SaveSettings()
	End Function

	Private Sub btnSMSTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSMSTest.Click
		' The default answer is a single space, so three outcomes can be told apart: a space means
		' OK was pressed without typing, an empty string means Cancel, and anything else is
		' checked as a number.
		Dim mobile As String = InputBox("Please enter the Mobile number to send the test message to", "Mobile Phone Number", " ")

		If mobile = " " Then
			MsgBox("No number entered", vbExclamation + vbOKOnly, "Test SMS")
			Exit Sub

		ElseIf mobile = String.Empty Then
			Exit Sub

		ElseIf Not IsNumeric(Replace(mobile, " ", "")) Then
			MsgBox("Numbers only please...", vbExclamation + vbOKOnly, "Test SMS")
			Exit Sub

		End If

		' Saving first matters because SMSTest reads the provider and the SMSGlobal reply setting
		' from MPS, not from the form.
		SaveSettings()

		If SMSDetailsEntered() Then
			SMSTest(mobile)
		End If

	End Sub

    ''' <summary>
    ''' Sends one test message through the saved provider, using credentials typed on the form. For
    ''' MessageMedia the password comes from CalteBex.Config instead of an editor. Every failure,
    ''' including an "ERR" reply thrown below, ends in the outer Catch's error box.
    ''' </summary>
    Private Sub SMSTest(ByVal _mobileNo As String)

		' Compared with the checkbox below: checked gives an allowReplies value of -1, unchecked
		' gives 0.
		Const disable_all_replies As Boolean = True

		Dim reply As String
		Dim success As Boolean
		Dim u As New uSMS(New SMSHelper)

		Try
			' An unrecognised provider leaves the username and password unset, and no case in the
			' send Select below matches it.
			Select Case My.MyApplication.MPS.SMSProvider
				Case "SMSGlobal"
					u.Username = Me.SMSGlobalUsernameUnEncryptedTextEdit.Text
					u.Password = Me.SMSGlobalPasswordUnencryptedTextEdit.Text
				Case "SMSCentral"
					u.Username = Me.SMSCentralUsernameTextEdit.Text
					u.Password = Me.SMSCentralPasswordTextEdit.Text
				Case "MessageMedia"
					u.Username = Me.textEditMessageMediaUsername.Text
					u.Password = CalteBex.Config.getMessageMediaPassword
			End Select

			'Test the internet connection
			success = u.CheckInternet
			' The failure text depends on the provider: MessageMedia users are told to check
			' credits, and everyone else to check the connection and account details.
			If Not success Then
				If My.MyApplication.MPS.SMSProvider = "MessageMedia" Then
					XtraMessageBox.Show("Please check you have sufficient Contoso SMS Credits.", "Contoso SMS Credits", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Else
					XtraMessageBox.Show("Please check your internet connection is active and double check that the SMS Account details (inc username and password) are correctly entered.", "No Internet Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)

				End If
				Exit Sub
			End If

			Dim oldCursor As Cursor = Cursor.Current

			' The inner Finally puts the cursor back even when the send throws, before the outer
			' Catch shows the error.
			Try
				Cursor.Current = Cursors.WaitCursor
				Select Case My.MyApplication.MPS.SMSProvider
					Case "SMSGlobal"
						' An SMSGlobal reply setting of 1 sends the test as an email instead of
						' through SendMessage. Any other value is passed to SendMessage unchanged.
						If My.MyApplication.MPS.SMSGlobalReplies <> 1 Then
							reply = u.SendMessage("Test message from ContosoAllied", _mobileNo, SMSHeaderTextEdit.Text, Nothing, Nothing, True, My.MyApplication.MPS.SMSGlobalReplies)
							' A reply starting with "ERR" is turned into an exception so that the
							' outer Catch reports it.
							If reply.StartsWith("ERR") Then
								Throw New ApplicationException(reply)

							Else

								XtraMessageBox.Show("SMS message sent. Please check your phone", "Test SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information)

							End If
						Else

							'Send Test Email
							Dim j As New uEmail(My.MyApplication.MPS)
							Dim recipientEmailAddresses As New List(Of String)
							' The mobile number becomes the local part of an email address at the
							' provider's domain, exactly as entered, spaces included.
							Dim strSMSemailAddress As String = String.Format("{0}@email.smsglobal.com", _mobileNo)
							j.Sendername = "Contoso Allied"
							j.AdhocEmailSubjectLine = "Contoso Allied Test Email"
							j.SMTPServer = Me.txtSMTPServer.Text
							j.SMTPSendFromAddress = "alliedsupport@contoso.example"
							j.SMTPSendFromName = "Contoso Allied Test"
							j.SMTPUsername = Me.txtSMTPUsername.Text
							j.SMTPPassword = Me.txtSMTPPassword.Text
							j.UseSSL = Me.chkUseSSL.Checked
							j.SMTPPort = CInt(Me.txtSMTPPort.EditValue)
							recipientEmailAddresses.Add(strSMSemailAddress)

							' The SMTP details come from the form's editors, so the route can be
							' tested before it is saved. If SendEmailEx returns False, no message
							' is shown.
							success = j.SendEmailEx(recipientEmailAddresses, "Test message from vellaLix", uEmail.EmailMessageType.Unspecified, Nothing, True, False, "")
							If success Then
								XtraMessageBox.Show("SMS message sent. Please check your phone", "Test SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
							End If
						End If

					Case "SMSCentral"
						Dim allowReplies As Integer = If(Me.chkDisableAllReplies.Checked = disable_all_replies, -1, 0)
						reply = u.SendMessage("Test message from ContosoAllied", _mobileNo, SMSHeaderTextEdit.Text, Nothing, Nothing, True, allowReplies)
						' Only a reply exactly 36 characters long counts as success; any other
						' reply text is shown to the user as the failure reason.
						If reply.Length = 36 Then
							XtraMessageBox.Show("SMS message sent. Please check your phone", "Test SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
						Else
							XtraMessageBox.Show("SMS message not sent." & vbNewLine & reply, "Test SMS Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
						End If
					Case "MessageMedia"
						' The MessageMedia send always passes -1 for replies and shows no result
						' message.
						reply = u.SendMessage("Test message from ContosoAllied", _mobileNo, SMSHeaderTextEdit.Text, Nothing, Nothing, True, -1)
				End Select
			Finally
				Cursor.Current = oldCursor
			End Try
		Catch ex As Exception
			XtraMessageBox.Show(ex.Message, "Test SMS failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub SMSHeaderTextEdit_Properties_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSHeaderTextEdit.Properties.EditValueChanged

		' Only a space triggers this warning. The length is not checked, and the text is kept as
		' typed.
		If SMSHeaderTextEdit.Text.Contains(" ") Then
			XtraMessageBox.Show("The SMS Header is limited to 11 characters and cannot contain any spaces", "SMS Header Text", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	Private Sub rgrpSMSGlobalReplies_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		' Item 3 is "Replies to vellaLix", which needs the scheduler to collect the replies.
		If rgrpSMSGlobalReplies.EditValue.Equals(3) Then
			XtraMessageBox.Show("Important: for replies to be retrieved to vellaLix, the vellaLix Scheduler must be installed on one (1) Network computer in your Practice and configured to collect replies" & vbNewLine & "Please see the 'More information about Reply Options link'", "Reply information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	''' <summary>
	''' Builds the email sender from the form's current SMTP values rather than from saved settings,
	''' then sends one test message to the address the user enters.
	''' </summary>
	Private Sub btnEmailTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmailTest.Click
		'create a new email object
		Dim j As New uEmail(My.MyApplication.MPS)
		Dim emailAddress As String
		Dim success As Boolean

		emailAddress = InputBox("Please enter the email address to send the test message to", "Email address")
		' An empty result covers both Cancel and an OK with nothing typed.
		If emailAddress = String.Empty Then
			Exit Sub
		End If

		If Me.txtSMTPServer.Text = String.Empty Then
			XtraMessageBox.Show("No email server defined", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

		Try
			j.Sendername = "Contoso Allied"
			j.AdhocEmailSubjectLine = "Contoso Allied Test Email"
			j.SMTPServer = Me.txtSMTPServer.Text
			j.SMTPSendFromAddress = "alliedsupport@contoso.example"
			j.SMTPSendFromName = "Contoso Allied Test"
			j.SMTPUsername = Me.txtSMTPUsername.Text
			j.SMTPPassword = Me.txtSMTPPassword.Text
			j.UseSSL = Me.chkUseSSL.Checked
			' A non-numeric port makes CInt throw, and the Catch below reports it as a failed
			' test.
			j.SMTPPort = CInt(Me.txtSMTPPort.EditValue)

			Dim recipientEmailAddresses As New List(Of String)
			recipientEmailAddresses.Add(emailAddress)

			success = j.SendEmailEx(recipientEmailAddresses, "Test message from Contoso Allied", uEmail.EmailMessageType.Unspecified, Nothing, True, False, "")

			' If SendEmailEx returns False, the user sees no message.
			If success Then
				XtraMessageBox.Show("Email message successfully sent", "Email sent", MessageBoxButtons.OK, MessageBoxIcon.Information)

			End If

		Catch ex As Exception
			XtraMessageBox.Show(ex.Message, "Email test failed", MessageBoxButtons.OK, MessageBoxIcon.Error)

		End Try
	End Sub

	Private Sub btnCheckSMSBalance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckSMSBalance.Click
		' Saves first so that MainForm checks the balance with the details currently on the form.
		' This line expects an open form named "MainForm" that casts to MainForm.
		SaveSettings()
		CType(My.Application.OpenForms.Item("MainForm"), MainForm).CheckSMSBalance()
		XtraMessageBox.Show("SMS Balance Updated", "Check Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	''' <summary>
	''' Checks that the credentials needed by the provider chosen on the form are filled in, and
	''' shows an error when they are not. For SMSGlobal and SMSCentral both the username and the
	''' password are required; for MessageMedia only the username is checked. Any other provider
	''' passes.
	''' </summary>
	Private Function SMSDetailsEntered() As Boolean

		Select Case rgrpSMSProvider.EditValue.ToString
			Case "SMSGlobal"
				If SMSGlobalUsernameUnEncryptedTextEdit.Text <> String.Empty AndAlso SMSGlobalPasswordUnencryptedTextEdit.Text <> String.Empty Then
					Return True
				Else
					XtraMessageBox.Show("SMS Username and Password must be defined", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return False
				End If
			Case "SMSCentral"
				If SMSCentralPasswordTextEdit.Text <> String.Empty AndAlso SMSCentralUsernameTextEdit.Text <> String.Empty Then
					Return True
				Else
					XtraMessageBox.Show("SMS Username and Password must be defined", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return False
				End If
			Case "MessageMedia"
				If textEditMessageMediaUsername.Text = String.Empty Then
					XtraMessageBox.Show("Message Media Username must be defined", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return False
				End If
			' A MessageMedia username that is filled in falls through to the final Return True.
			Case Else
				Return True
		End Select

		Return True
	End Function

	''' <summary>
	''' Opens the reply-options help page in the default browser. If the browser cannot start, the
	''' user is shown the address to type in by hand.
	''' </summary>
	Private Sub lnkReplyOptions_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkReplyInformation.OpenLink
		Try
			Process.Start("http://helpv6.vellalix.example/OptSMSGlobal.htm")
		Catch ex As Exception
			MessageBox.Show("Contoso Allied was Unable to start your web browser to visit the site http://helpv6.vellalix.example/OptSMSGlobal.htm" & vbNewLine & "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Opens the SMSCentral registration page; a warning is shown if the browser cannot start.
	''' </summary>
	Private Sub lnkSMSCentralRegistration_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkSMSCentralRegistration.OpenLink
		Try
			Process.Start("https://my.smscentral.com.au/register/vellalix")
		Catch ex As Exception
			MessageBox.Show("Contoso Allied was unable to start your web browser to get to https://my.smscentral.com.au/register/vellalix", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Opens the SMSCentral reply-options help page; a warning is shown if the browser cannot
	''' start.
	''' </summary>
	Private Sub lnkSMSCentralReplyOptions_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkSMSCentralReplyOptions.OpenLink
		Try
			Process.Start("http://helpv6.vellalix.example/OptSMSCentral.htm")
		Catch ex As Exception
			MessageBox.Show("Contoso Allied was Unable to start your web browser to visit the site http://helpv6.vellalix.example/OptSMSCentral.htm" & vbNewLine & "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	Private Sub rgrpSMSProvider_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgrpSMSProvider.EditValueChanged
		SetSMSProvider()
	End Sub

	''' <summary>
	''' Shows the chosen provider's layout group above lciSMS and hides the other two in the layout
	''' customization. The balance-warning item is disabled only for MessageMedia. An unknown value
	''' leaves the layout as it is.
	''' </summary>
	Private Sub SetSMSProvider()
		Dim provider As String = CStr(rgrpSMSProvider.EditValue)

		Select Case provider
			Case "SMSGlobal"
				'show SMS Global and SMS group and all rows other groups
				lcgSMSGlobal.RestoreFromCustomization(lciSMS, DevExpress.XtraLayout.Utils.InsertType.Top)
				lcgSMSCentral.HideToCustomization()
				lcgMessageMedia.HideToCustomization()
				lciSMSWarningBalance.Enabled = True
			Case "SMSCentral"
				'show SMS Central and SMS group
				lcgSMSCentral.RestoreFromCustomization(lciSMS, DevExpress.XtraLayout.Utils.InsertType.Top)
				lcgSMSGlobal.HideToCustomization()
				lcgMessageMedia.HideToCustomization()
				lciSMSWarningBalance.Enabled = True
			Case "MessageMedia"
				'show Message Media and SMS group and all rows other groups
				lcgMessageMedia.RestoreFromCustomization(lciSMS, DevExpress.XtraLayout.Utils.InsertType.Top)
				lcgSMSCentral.HideToCustomization()
				lcgSMSGlobal.HideToCustomization()
				lciSMSWarningBalance.Enabled = False
		End Select

	End Sub

	''' <summary>
	''' Writes to MPS right away instead of waiting for SaveSettings. It also fires when
	''' LoadSettings sets Checked, which writes the loaded value back.
	''' </summary>
	Private Sub chkDisableAllReplies_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDisableAllReplies.CheckedChanged
		My.MyApplication.MPS.DisableAllReplies = chkDisableAllReplies.Checked
	End Sub

	''' <summary>
	''' Only points the user to where reminder templates are managed.
	''' </summary>
	Private Sub btnEmailReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailReminder.Click
		XtraMessageBox.Show("Reminder Templates can be edited/added/removed in Data Maintenance > Reminder Templates", "Template Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

    ''' <summary>
    ''' Opens the SMS credit options modally and returns when it closes.
    ''' </summary>
    Private Sub btnSMSCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSCredit.Click
        Dim creditForm As New OptionsSMSCredit
        creditForm.ShowDialog()

    End Sub

	''' <summary>
	''' Opens the target of the clicked hyperlink with its default handler.
	''' </summary>
	Private Sub LabelControl7_HyperlinkClick(ByVal sender As Object, ByVal e As DevExpress.Utils.HyperlinkClickEventArgs) Handles LabelControl7.HyperlinkClick
		Process.Start(e.Link)
	End Sub

End Class
End Namespace
