' A client editing control that checks a DVA number against Medicare Online, generates an SLK,
' manages which practitioners can access the client, and sets up validation rules. The DVA check
' runs PatientVerify first, and it only builds and sends the OPV request when PatientVerify
' returns no messages and a DVA number is present. The four LayoutUpgrade handlers rewind a stored
' default layout stream and reapply it. The user lookup editor is shared by four grid columns and
' shows the value -1 as "Automated". Date-of-birth validation is always set, while name validation
' is added only when a Medicare license is configured.
Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Layout
Imports DevExpress.XtraGrid

Imports DevExpress.XtraLayout

Imports System.IO

Imports System.ComponentModel
Imports System.Text
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IClient, MPPresenter.IClientAccess

    ''' <summary>
    ''' Extra pixel height added to the practitioner popup in ddPractitioner_QueryPopup, on top of
    ''' the header row and the data rows.
    ''' </summary>
    Private Const _historyDateEditQty As Integer = 40
    Public Delegate Sub ClientSaveSuccessfulEventHandler()
    Public Delegate Sub RefreshAllContactsEventHandler()


#Region "Validation Custom Methods"

    ''' <summary>
    ''' Date-of-birth rule: null or DBNull passes, any value CDate cannot convert fails, and
    ''' otherwise only the year is checked, which must be from 1900 up to the current year.
    ''' </summary>
    Public Class CustomValidationRule
        Inherits DevExpress.XtraEditors.DXErrorProvider.ValidationRule

        Public Overrides Function Validate(control As System.Windows.Forms.Control, ByVal value As Object) As Boolean
            ' An empty date is left to other checks, so an unset date of birth is never flagged by
            ' this rule.
            If Not value Is Nothing AndAlso Not value Is DBNull.Value Then
                Try
                    Dim myDate As Date = CDate(value)
                    Dim iYear As Integer
                    iYear = myDate.Year
                    ' Only the year is compared, so a later date within the current year still
                    ' passes, while a year of 1899 or next year fails.
                    If iYear > Date.Now.Year Or iYear < 1900 Then
                        Return False
                    End If
                    Return True
                Catch ex As Exception
                    ' CDate throws on unconvertible input, and that is reported as invalid rather
                    ' than raised.
                    Return False
                End Try
            Else
                Return True
            End If
        End Function
    End Class

#End Region


    Private Sub btnDVAVerify_Click(sender As Object, e As EventArgs) Handles btnDVAVerify.Click
        Try
            Dim replyMessage As String = ""
            ' PatientVerify writes one line per missing prerequisite into replyMessage, and any
            ' text at all stops the request here.
            PatientVerify(replyMessage)
            If replyMessage.Length > 0 Then
                XtraMessageBox.Show(replyMessage, Application.ProductName)
            ElseIf String.IsNullOrEmpty(Client.DVANumber) Then
                XtraMessageBox.Show("Client must have a DVA Number Number entered", Application.ProductName)
            Else
                Dim opvRequest As New PelvaRio.OPV("DVA") With {.type = "Verify:DVA"}
                With opvRequest.patient
                    ' The date of birth is sent as yyyy-MM-dd text, and the DVA number is
                    ' normalised by CleanupMedicareNumber before sending.
                    .dateOfBirth = Format(Client.DateOfBirth, "yyyy-MM-dd")
                    .gender = Client.Gender
                    .name.first = Client.FirstName
                    .name.family = Client.LastName
                    .dva.number = PelvaRio.Main.CleanupMedicareNumber(Client.DVANumber)
                End With
                ' The card type goes to the OPV call as a separate argument and is not part of the
                ' request's patient block.
                Dim opvResult As ClaimingResults.OPVResult =
                    PelvaRio.Main.OPV(opvRequest, Client.DVACardTypeExpanded)

                ' A Nothing result is treated as the service being unavailable, and the button
                ' image is left unchanged.
                If IsNothing(opvResult) Then
                    XtraMessageBox.Show("No result returned - system may be temporarily down.", ClientView.oPVResult, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                ' Code 0 is a full match, 8005 is a match with changes, and any other code is
                ' reported as an error together with its code and message.
                If opvResult.status.dva.code = 0 Then           'code = 0 - Client validated successful and current.
                    btnDVAVerify.Image = My.Resources.ok_16     'change the button image to a green tick
                    XtraMessageBox.Show("Client successfully verified by Medicare Online", ClientView.oPVResult, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf opvResult.status.dva.code = 8005 Then
                    btnDVAVerify.Image = My.Resources.info_16   'change the button image to an info image
                    Dim msg As String = "Client verified by Medicare Online with some changes" & vbNewLine & "Message Returned: " & opvResult.status.dva.message
                    ' The user is offered an update only when the returned entitlement differs
                    ' from the current card type; choosing OK overwrites
                    ' Client.DVACardTypeExpanded, and Cancel leaves it as it was.
                    If opvResult.patient.dva.entitlement <> Client.DVACardTypeExpanded Then
                        Dim suggestion As DialogResult = XtraMessageBox.Show(msg & vbNewLine & "Update DVA Card Type with this value?", ClientView.oPVResult, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                        If suggestion = Windows.Forms.DialogResult.OK Then
                            Client.DVACardTypeExpanded = opvResult.patient.dva.entitlement
                        End If
                    Else
                        XtraMessageBox.Show(msg, ClientView.oPVResult, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    XtraMessageBox.Show(String.Format("Client Verification returned error {0}" & vbNewLine & "Message Returned: {1}", CStr(opvResult.status.dva.code), opvResult.status.dva.message), ClientView.oPVResult, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            ' Any exception during the request or while reading the result lands here with the
            ' exception text, and the button image is left unchanged.
            XtraMessageBox.Show(String.Format("No result returned - {0}", ex.Message), oPVResult, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string through replyMessage when every prerequisite is present; otherwise
    ''' each failing check adds one line.
    ''' </summary>
    Private Sub PatientVerify(ByRef replyMessage As String)
        Dim sb As StringBuilder = New StringBuilder("")
        Dim sMedicareCertificateThumbprint As String = My.MyApplication.MPS.MedicareCertificateThumbprint
        Dim sMedicareLicense As String = Data.Utils.GetMedicareLicense()
        ' The credential line is added only when both the certificate thumbprint and the license
        ' are empty, so either one is enough.
        If String.IsNullOrEmpty(sMedicareCertificateThumbprint) AndAlso String.IsNullOrEmpty(sMedicareLicense) Then
            sb.AppendLine("A Medicare Claiming Certificate or License must be obtained from MelreLio and entered in Options > Medicare before use." & vbNewLine _
                & "Please contact MelreLio Support for further information")
        End If
        If String.IsNullOrEmpty(Client.FirstName) Then
            sb.AppendLine("Client must have a first name")
        End If
        If String.IsNullOrEmpty(Client.LastName) Then
            sb.AppendLine("Client must have a last name")
        End If
        ' DateTime.MinValue counts as an unset date of birth, just as Nothing does.
        If IsNothing(Client.DateOfBirth) OrElse Client.DateOfBirth.Equals(DateTime.MinValue) Then
            sb.AppendLine("Client must have a date of birth entered")
        End If
        If IsDBNull(Client.Gender) OrElse String.IsNullOrEmpty(Client.Gender) Then
            sb.AppendLine("Client must have a gender entered")
        End If

        ' AppendLine leaves a trailing newline, so the text is non-empty whenever any check
        ' failed.
        replyMessage = sb.ToString()
    End Sub

    ''' <summary>
    ''' Requires permission 5005, and only then builds an SLK request from the client's name,
    ''' gender, birth date and GUID.
    ''' </summary>
    Private Sub btnGenerateSLK_Click(sender As Object, e As EventArgs) Handles btnGenerateSLK.Click
        If Data.PermissionsManager.HasPermission(5005) Then
            Dim _slk As AllocatedClientSLK = New AllocatedClientSLK()
            Dim _errMessage As String = ""
            With _slk
                .BirthDate = Client.DateOfBirth
                .ClientGUID = Client.ClientGUID.ToString
                .FirstName = Client.FirstName
                .LastName = Client.LastName
                .Gender = Client.Gender
                .IsProcessed = False
                .IsValid = False
                ' The return value of GenerateClientSLK is shown in teSLK when IsValid is set
                ' afterwards; otherwise it is appended below Remarks in a message box.
                _errMessage = .GenerateClientSLK()
            End With
            If _slk.IsValid Then
                teSLK.EditValue = _errMessage
            Else
                XtraMessageBox.Show(_slk.Remarks & vbNewLine & _errMessage)
            End If
        Else
            XtraMessageBox.Show("Permission 5005 - 'Can Manage ATAPS SLK Allocation' is required to proceed", "Permissions Issue", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub ddPractitioner_Properties_ButtonClick_1(sender As Object, e As ButtonPressedEventArgs) Handles ddPractitioner.ButtonClick
        ' Only button index 1 opens the access dialog, and other buttons of this editor are not
        ' handled here.
        If e.Button.Index = 1 Then
            Try
                Dim _newClientAccessView As System.Windows.Forms.Form = New ClientAccessView(Me.ClientGUID)
                _newClientAccessView.StartPosition = FormStartPosition.CenterParent

                If _newClientAccessView.ShowDialog = DialogResult.OK Then
                    ' After the dialog returns OK, the access data is reloaded and the dropdown is
                    ' refreshed so it shows the updated permitted users.
                    presenterClientAccess.LoadData(False)
                    Me.ddPractitioner.Refresh()
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error setting ClientAccess Records")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sizes the popup to fit every permitted user row; for example, a 20 px row height, 3 users
    ''' and a 22 px header give 60 + 22 + 40 = 122 px.
    ''' </summary>
    Private Sub ddPractitioner_QueryPopup(sender As Object, e As CancelEventArgs) Handles ddPractitioner.QueryPopUp
        Dim myPopupSize As Size
        Dim myCountsSize As Integer
        Dim myGridViewInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo
        myGridViewInfo = CType(CType(Me.ClientAccess.gvPermitted, DevExpress.XtraGrid.Views.Base.BaseView).GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)

        myCountsSize = myGridViewInfo.MinRowHeight * Me.PermittedUsers.Count + myGridViewInfo.ColumnRowHeight + _historyDateEditQty
        ' The popup is as wide as the dropdown, so only its height changes with the user count.
        myPopupSize = New Size(Me.ddPractitioner.Width, myCountsSize)
        ddPractitioner.Properties.PopupFormSize = myPopupSize
    End Sub

    Private Sub ClientView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One user lookup editor serves all four user-id columns, so they show user names and the
        ' -1 case from ddUserList_CustomDisplayText.
        colOwner1.ColumnEdit = ddUserList
        colOwner.ColumnEdit = ddUserList
        colAddedByUserID.ColumnEdit = ddUserList
        colAddedByUser.ColumnEdit = ddUserList
        Me.PractitionerList = My.MyApplication.PractitionerList
        ' Document deletion is allowed only with permission 4023.
        Me.CanDeleteDocs = Data.PermissionsManager.HasPermission(4023)
    End Sub
    ''' <summary>
    ''' When the grid reports an older saved layout, the stored default layout is reapplied instead;
    ''' if no default was captured, the upgraded layout stays as it is.
    ''' </summary>
    Private Sub gvDocuments_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvDocuments.LayoutUpgrade
        If Not IsNothing(_defaultDocumentsLayout) Then
            ' The default stream may already have been read, so it is rewound; without this,
            ' restoring would start at the end of the stream.
            _defaultDocumentsLayout.Position = 0
            gvDocuments.RestoreLayoutFromStream(_defaultDocumentsLayout)
        End If
    End Sub

    Private Sub gvContacts_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvContacts.LayoutUpgrade
        ' Same rewind and restore as for the documents grid, using the contacts default layout.
        If Not IsNothing(_defaultContactsLayout) Then
            _defaultContactsLayout.Position = 0
            gvContacts.RestoreLayoutFromStream(_defaultContactsLayout)
        End If
    End Sub
    ''' <summary>
    ''' Both user lists come from shared application-level collections, not from data held by this
    ''' control.
    ''' </summary>
    Public ReadOnly Property ActiveUserList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Users) Implements MPPresenter.IClientAccess.ActiveUserList
        Get
            Return My.MyApplication.ActiveUserList
        End Get
    End Property

    Public ReadOnly Property DisabledUserList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Users) Implements MPPresenter.IClientAccess.DisabledUserList
        Get
            Return My.MyApplication.DisabledUserList
        End Get
    End Property
    ''' <summary>
    ''' Forwards to the ClientAccess control, whose Count also sets the height of the practitioner
    ''' popup.
    ''' </summary>
    Public Property PermittedUsers() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.ClientAccess) Implements MPPresenter.IClientAccess.PermittedUsers
        Get
            Return ClientAccess.PermittedUsers
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.ClientAccess))
            ClientAccess.PermittedUsers = value
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented, so the value lives only on this control.
    ''' </summary>
    Public Property NotPermittedUsers() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.ClientAccess) Implements MPPresenter.IClientAccess.NotPermittedUsers


    Private Sub ddUserList_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ddUserList.ButtonClick
        ' The right-side button clears the selection; the popup is cancelled first so it cannot
        ' put a value back.
        If e.Button.Kind = ButtonPredefines.Right Then
            Dim editor As LookUpEdit = CType(sender, LookUpEdit)
            editor.CancelPopup()
            editor.EditValue = Nothing
        End If
    End Sub

    Private Sub gvClientMedicalConditions_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvClientMedicalConditions.LayoutUpgrade
        If Not IsNothing(_defaultClientMedicalConditionsLayout) Then
            _defaultClientMedicalConditionsLayout.Position = 0
            gvClientMedicalConditions.RestoreLayoutFromStream(_defaultClientMedicalConditionsLayout)
        End If
    End Sub

    Private Sub gvMedication_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvMedication.LayoutUpgrade
        If Not IsNothing(_defaultClientMedicationsLayout) Then
            _defaultClientMedicationsLayout.Position = 0
            gvMedication.RestoreLayoutFromStream(_defaultClientMedicationsLayout)
        End If
    End Sub

    Private Sub AppointmentLookUpEdit_QueryPopUp(sender As Object, e As CancelEventArgs) Handles AppointmentLookUpEdit.QueryPopUp
        Dim edit As GridLookUpEdit = CType(sender, GridLookUpEdit)
        Dim properties = edit.Properties
        ' Keeps the current popup height and makes the popup 4 px narrower than the editor.
        properties.PopupFormSize = New Size(edit.Width - 4, properties.PopupFormSize.Height)
    End Sub
    Private Sub ThirdPartyBillLookupEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ThirdPartyBillLookupEdit.ButtonClick
        ' Button 0 reloads the lookup lists through the presenter, and any other button opens the
        ' popup.
        If e.Button.Index = 0 Then
            presenter.ReloadLookups()
        Else
            ThirdPartyBillLookupEdit.ShowPopup()
        End If
    End Sub

    Private Sub btnClaimants_Click(sender As Object, e As EventArgs) Handles btnClaimants.Click
        ' Opened modally, owned by this control and centred over it.
        Dim claimantsView As New UI.ClaimantDetails(Client.ClientGUID) With {.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent}
        claimantsView.ShowDialog(Me)
    End Sub

    Private Sub ddUserList_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs) Handles ddUserList.CustomDisplayText
        If e.Value IsNot Nothing Then
            ' CType requires a value that converts to Integer; -1 shows as "Automated", and every
            ' other id keeps the lookup text.
            If CType(e.Value, Integer) = -1 Then
                e.DisplayText = "Automated"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The date-of-birth rule is always set, and the name rules are added only when a Medicare
    ''' license is configured; all of them are Critical and checked in Auto mode.
    ''' </summary>
    Private Sub SetValidationRule()
        Dim rule As New CustomValidationRule()
        rule.ErrorText = "Invalid Date of Birth"
        rule.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        DxValidationProvider1.SetValidationRule(dteDOB, rule)

        If Not String.IsNullOrEmpty(Data.Utils.GetMedicareLicense()) Then
            Dim nameRule As New PelvaRio.NameValidationRule()
            nameRule.ErrorText = "Name fields can ONLY contain letters, apostrophes, hyphens and spaces. No other characters are allowed." & vbNewLine _
            & "Hyphens & apostrophes cannot be followed or preceeded by a space."
            nameRule.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(FirstNameTextEdit, nameRule)
            DxValidationProvider1.SetValidationRule(LastNameTextEdit, nameRule)

            ' The preferred name uses a rule that accepts an empty value but shares the same error
            ' text as the first and last name rule.
            Dim preferredNameRule As New PelvaRio.NameCanBeNullValidationRule
            preferredNameRule.ErrorText = nameRule.ErrorText
            preferredNameRule.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(PreferredNameTextEdit, preferredNameRule)
        End If
    End Sub

    Private Sub hiLookup_ResetClick()
        ' Clears the health identifier held by hiLookup.
        Me.hiLookup.ClearHealthIdentifier()
    End Sub

End Class
End Namespace
