' Backs the new-client form: it fills the form's lookup editors from collections pushed in through
' the IClientNew and IClientAccess interfaces, offers possible duplicate clients as the last name
' is typed, saves and restores the layout control's arrangement as XML files, and sets up
' validation for birth date and names. Each list setter configures its LookUpEdit, assigns the
' data source and rebuilds the columns. Editing the last name calls presenter.GetMatches, and
' PossibleMatchesList fills the match list that a double-click opens in MainForm. Layout loading
' falls back to a default file or the built-in layout, and every reset is written back as the
' current layout. Practitioner and user lists come from My.MyApplication, while permitted users
' are shared with the ClientAccess control.
#Region "Imports"

Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter

#End Region

Namespace vellaLix.UI
Partial Public Class ClientNew
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IClientNew
    Implements IClientAccess

#Region "Fields"
#End Region

#Region "Controls"
#End Region

#Region " Public Properties and Methods "

    ''' <summary>
    ''' Shows billers under one display field, picked by the application setting
    ''' ClientNameLastFirst. When it is True the column shows ClientLastFirstName, otherwise
    ''' ClientFirstLastName. The same field is used as the lookup's display member and as its single
    ''' column.
    ''' </summary>
    Public WriteOnly Property ThirdPartyList As XPCollection(Of vellaLix.Data.Client) Implements IClientNew.ThirdPartyList
        Set(ByVal value As XPCollection(Of vellaLix.Data.Client))
            Dim editor = ThirdPartyBillLookupEdit.Properties
            ' IIf evaluates both branches and returns Object, so ToString turns the chosen
            ' property name back into a String.
            Dim DisplayField As String = IIf(My.MyApplication.MPS.ClientNameLastFirst, Data.Client.Fields.ClientLastFirstName.PropertyName, Data.Client.Fields.ClientFirstLastName.PropertyName).ToString

            EditorHelper.InitLookUpEdit(ThirdPartyBillLookupEdit, DisplayField, "This", "")

            ThirdPartyBillLookupEdit.Properties.DataSource = value
            ' Columns are cleared before being added, so assigning the list again does not leave
            ' duplicate columns.
            ThirdPartyBillLookupEdit.Properties.Columns.Clear()
            ThirdPartyBillLookupEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(DisplayField, 100, "Biller"))
        End Set
    End Property
    ''' <summary>
    ''' Once this setter has assigned a non-null collection, lueSuburb_Enter stops asking the
    ''' presenter to load postal codes, because it only calls LoadPostalCodeList while DataSource is
    ''' Nothing.
    ''' </summary>
    Public WriteOnly Property PostalCodeList As XPCollection(Of vellaLix.Data.Postcode) Implements IClientNew.PostalCodeList
        Set(ByVal value As XPCollection(Of vellaLix.Data.Postcode))

            EditorHelper.InitLookUpEdit(lueSuburb, "Suburb", "This", "")

            lueSuburb.Properties.DataSource = value
            lueSuburb.Properties.Columns.Clear()
            lueSuburb.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", 100, "Suburb"))
            ' Postcode_ and StateText are property names on the Postcode objects, so they must
            ' match that class or the columns stay empty. The postal code column is half the width
            ' of the others.
            lueSuburb.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", 50, "Postal Code"))
            lueSuburb.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateText", 100, "State/Region"))
        End Set
    End Property
    ''' <summary>
    ''' Follows the same pattern as the other list setters: initialise the editor, bind the
    ''' collection, then rebuild a single column. The field name passed to InitLookUpEdit matches
    ''' the column field.
    ''' </summary>
    Public WriteOnly Property MaritalStatusList As XPCollection(Of vellaLix.Data.MaritalStatus) Implements IClientNew.MaritalStatusList
        Set(ByVal value As XPCollection(Of vellaLix.Data.MaritalStatus))

            EditorHelper.InitLookUpEdit(lueMaritalStatus, "MaritalStatus_", "This", "")

            lueMaritalStatus.Properties.DataSource = value
            lueMaritalStatus.Properties.Columns.Clear()
            lueMaritalStatus.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MaritalStatus_", 100, "Marital Status"))
        End Set
    End Property
    Public WriteOnly Property ClientTitleList As XPCollection(Of vellaLix.Data.Titles) Implements IClientNew.ClientTitleList
        Set(ByVal value As XPCollection(Of vellaLix.Data.Titles))

            EditorHelper.InitLookUpEdit(lueTitle, "Title", "This", "")

            lueTitle.Properties.DataSource = value
            lueTitle.Properties.Columns.Clear()
            lueTitle.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", 100, "Title"))
        End Set
    End Property
    ''' <summary>
    ''' The first argument after the editor is the field shown in the edit box, and it is the same
    ''' property as the only popup column.
    ''' </summary>
    Public WriteOnly Property OccupationList As XPCollection(Of vellaLix.Data.Occupations) Implements IClientNew.OccupationList
        Set(ByVal value As XPCollection(Of vellaLix.Data.Occupations))

            EditorHelper.InitLookUpEdit(lueOccupation, "Occupation", "This", "")

            lueOccupation.Properties.DataSource = value
            lueOccupation.Properties.Columns.Clear()
            lueOccupation.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Occupation", 100, "Occupation"))
        End Set
    End Property
    Public WriteOnly Property EthnicityList As XPCollection(Of vellaLix.Data.Ethnicity) Implements IClientNew.EthnicityList
        Set(ByVal value As XPCollection(Of vellaLix.Data.Ethnicity))

            EditorHelper.InitLookUpEdit(lueEthnicity, "Ethnicity_", "This", "")

            lueEthnicity.Properties.DataSource = value
            lueEthnicity.Properties.Columns.Clear()
            lueEthnicity.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ethnicity_", 100, "Ethnicity"))
        End Set
    End Property
    Public WriteOnly Property HealthFundList As XPCollection(Of vellaLix.Data.HealthFund) Implements IClientNew.HealthFundList
        Set(ByVal value As XPCollection(Of vellaLix.Data.HealthFund))

            EditorHelper.InitLookUpEdit(lueHealthFund, "HealthFund_", "This", "")

            lueHealthFund.Properties.DataSource = value
            lueHealthFund.Properties.Columns.Clear()
            lueHealthFund.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HealthFund_", 100, "Health Fund"))
        End Set
    End Property
    ''' <summary>
    ''' The payment type lookup is bound here in the same way. The field name PaymentType must exist
    ''' on PaymentTypes objects.
    ''' </summary>
    Public WriteOnly Property PreferredPaymentTypeList As XPCollection(Of vellaLix.Data.PaymentTypes) Implements IClientNew.PreferredPaymentTypeList
        Set(ByVal value As XPCollection(Of vellaLix.Data.PaymentTypes))

            EditorHelper.InitLookUpEdit(luePaymentType, "PaymentType", "This", "")

            luePaymentType.Properties.DataSource = value
            luePaymentType.Properties.Columns.Clear()
            luePaymentType.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", 100, "Payment Type"))
        End Set
    End Property
    ''' <summary>
    ''' Serves both interfaces from one backing field. A set value wins; otherwise the first read
    ''' copies the application-wide practitioner list.
    ''' </summary>
    Public Property PractitionerList() As XPCollection(Of Data.Users) Implements IClientNew.PractitionerList, IClientAccess.PractitionerList
        Get
            ' If the field is set to Nothing, the next read fetches the application's list again
            ' instead of returning Nothing.
            If IsNothing(_practitionerList) Then
                _practitionerList = My.MyApplication.PractitionerList
            End If
            Return _practitionerList
        End Get
        Set(ByVal Value As XPCollection(Of Data.Users))
            _practitionerList = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the write-only list setters, this one also keeps the collection in _phoneTypes, so
    ''' the presenter can read it back.
    ''' </summary>
    Public Property PhoneTypes() As XPCollection(Of Data.PhoneType) Implements IClientNew.PhoneTypes
        Get
            Return _phoneTypes
        End Get
        Set(ByVal value As XPCollection(Of Data.PhoneType))
            _phoneTypes = value
            EditorHelper.InitLookUpEdit(PhoneTypeIDLookUpEdit, "PhoneType_", "This", "")
            PhoneTypeIDLookUpEdit.Properties.DataSource = value
            PhoneTypeIDLookUpEdit.Properties.Columns.Clear()
            PhoneTypeIDLookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PhoneType_", 100, "Phone Type"))
        End Set
    End Property


    ''' <summary>
    ''' The presenter is asked for matches on every change of the last-name text, not only when the
    ''' field is left. A query failure shows a message and leaves the typed text in place.
    ''' </summary>
    Private Sub LastNameTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LastNameTextEdit.EditValueChanged
        Try
            presenter.GetMatches(LastNameTextEdit.Text)
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error querying database for match on ""{0}""", LastNameTextEdit.Text), _
                                "Matching Name - query error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The table must contain ClientGUID and ClientName columns. The double-click handler casts the
    ''' ClientGUID value straight to Guid.
    ''' </summary>
    Public WriteOnly Property PossibleMatchesList() As DataTable Implements IClientNew.PossibleMatchesList

        Set(ByVal value As DataTable)
            With lstPossibleMatches
                .DataSource = value
                .ValueMember = "ClientGUID"
                .DisplayMember = "ClientName"
            End With
        End Set
    End Property
    ''' <summary>
    ''' Read from the application on every access; nothing is cached on the form, unlike
    ''' PractitionerList.
    ''' </summary>
    Public ReadOnly Property ActiveUserList() As XPCollection(Of vellaLix.Data.Users) Implements IClientNew.ActiveUserList, IClientAccess.ActiveUserList
        Get
            Return My.MyApplication.ActiveUserList
        End Get
    End Property
    Public ReadOnly Property DisabledUserList() As XPCollection(Of vellaLix.Data.Users) Implements IClientNew.DisabledUserList, IClientAccess.DisabledUserList
        Get
            Return My.MyApplication.DisabledUserList
        End Get
    End Property

    ''' <summary>
    ''' Permitted users live on the ClientAccess control rather than on this form. The popup sizing
    ''' and display-text code read them through this property, so both always see the control's
    ''' current collection.
    ''' </summary>
    Public Property PermittedUsers() As XPCollection(Of vellaLix.Data.ClientAccess) Implements IClientNew.PermittedUsers, IClientAccess.PermittedUsers
        Get
            Return ClientAccess.PermittedUsers
        End Get
        Set(ByVal value As XPCollection(Of vellaLix.Data.ClientAccess))
            ClientAccess.PermittedUsers = value
        End Set
    End Property
    ''' <summary>
    ''' Not-permitted users are kept only in this form's backing field.
    ''' </summary>
    Public Property NotPermittedUsers() As XPCollection(Of vellaLix.Data.ClientAccess) Implements IClientNew.NotPermittedUsers, IClientAccess.NotPermittedUsers
        Get
            Return _NotPermittedUsers
        End Get
        Set(ByVal AutoPropertyValue As XPCollection(Of vellaLix.Data.ClientAccess))
            _NotPermittedUsers = AutoPropertyValue
        End Set
    End Property


    ''' <summary>
    ''' The selected row's ClientGUID becomes the client to open. This form is closed first, then
    ''' the main form, found by the name "MainForm" among open forms, is asked for that client's
    ''' view.
    ''' </summary>
    Private Sub lstPossibleMatches_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstPossibleMatches.DoubleClick
        Dim selectedIndex As Integer = lstPossibleMatches.SelectedIndex
        Dim ClientGuid As Guid = CType(lstPossibleMatches.GetItemValue(selectedIndex), Guid)
        Me.Close()
        CType(My.Application.OpenForms("MainForm"), MainForm).GetClientView(ClientGuid, False)

    End Sub
    Private Sub luePostalCode_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lueSuburb.EditValueChanged
        Dim objClinic = CType(CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue, Data.Postcode)
    End Sub

#End Region
#Region "LAYOUT METHODS"

    ''' <summary>
    ''' Opens the layout control's customization window. Its show and hide events, handled below,
    ''' take a backup and then save the result.
    ''' </summary>
    Private Sub CustomizeLayout()
        lcMain.ShowCustomizationForm()
    End Sub
    ''' <summary>
    ''' Deletes the user's current layout, then rebuilds it from the shared default file if one
    ''' exists, or else from the layout control's built-in default. It ends by saving the result as
    ''' the current layout, so the next LoadLayout finds a file.
    ''' </summary>
    Private Sub Resetlayout()

        ClientLayoutHelper.DeleteCurrentNewClientLayout()
        Dim DefaultLayoutFile As String = ClientLayoutHelper.GetDefaultNewClientLayoutFile()
        If System.IO.File.Exists(DefaultLayoutFile) Then
            lcMain.RestoreLayoutFromXml(DefaultLayoutFile)
        Else
            lcMain.RestoreDefaultLayout()
        End If
        SaveLayout(False)
    End Sub
    ''' <summary>
    ''' An empty layout path or a missing file both fall back to Resetlayout. A malformed XML file
    ''' is first copied aside with an .old suffix and then reset. After any of these paths the form
    ''' is forced to at least 945 by 600.
    ''' </summary>
    Friend Sub LoadLayout()
        Try
            If ClientLayoutHelper.GetNewClientLayoutFile <> String.Empty Then
                If My.Computer.FileSystem.FileExists(ClientLayoutHelper.GetNewClientLayoutFile()) Then
                    lcMain.RestoreLayoutFromXml(ClientLayoutHelper.GetNewClientLayoutFile())
                Else
                    Resetlayout()
                End If
            Else
                Resetlayout()
            End If
        Catch xmlEx As Xml.XmlException
            XtraMessageBox.Show("Error loading Client layout." & vbCrLf & _
                        "Layout will be renamed to ClientLayout.xml.old and a new file created", _
                        "Error loading layout", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Copying with overwrite True replaces any earlier .old copy.
            If My.Computer.FileSystem.FileExists(ClientLayoutHelper.GetNewClientLayoutFile()) Then
                My.Computer.FileSystem.CopyFile(ClientLayoutHelper.GetNewClientLayoutFile(), ClientLayoutHelper.GetNewClientLayoutFile() & ".old", True)
            End If
            Resetlayout()
        End Try

        ' Both dimensions are set whenever either is too small. For example, an 800 by 700 form
        ' becomes 945 by 600, so its height shrinks by 100.
        If Me.Size.Width < 945 OrElse Me.Size.Height < 600 Then
            Me.Size = New System.Drawing.Size(945, 600)
        End If

    End Sub
    ''' <summary>
    ''' With BackupCopyOnly the file name carries a 14-digit timestamp down to the second, so each
    ''' customization session leaves a separate backup. Otherwise the current layout file is
    ''' overwritten. The user directory is created first so the XML write has a folder to go into.
    ''' </summary>
    Friend Sub SaveLayout(ByVal BackupCopyOnly As Boolean)
        If Not My.Computer.FileSystem.DirectoryExists(userDir) Then
            My.Computer.FileSystem.CreateDirectory(userDir)
        End If

        Try
            Dim LayoutFile As String
            If BackupCopyOnly Then
                LayoutFile = String.Format("{0}\NewClientLayout_Backup_{1}.xml", userDir, Format(Now, "yyyyMMddHHmmss"))
            Else
                LayoutFile = ClientLayoutHelper.GetNewClientLayoutFile()
            End If
            lcMain.SaveLayoutToXml(LayoutFile)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the current arrangement to the default file that Resetlayout reads, so it becomes the
    ''' starting point for later resets.
    ''' </summary>
    Friend Sub SaveDefaultLayout()
        If Not My.Computer.FileSystem.DirectoryExists(userDir) Then
            My.Computer.FileSystem.CreateDirectory(userDir)
        End If
        Try
            Dim LayoutFile As String = ClientLayoutHelper.GetDefaultNewClientLayoutFile()
            lcMain.SaveLayoutToXml(LayoutFile)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the same reset as a broken or missing layout file: current layout deleted, default
    ''' restored and saved.
    ''' </summary>
    Private Sub bbiResetlayout_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiResetlayout.ItemClick
        Try
            Resetlayout()
        Catch ex As Exception
        Finally
            XtraMessageBox.Show("Layout successfully restored to default settings.", "Reset Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ddbLayout_Click(sender As Object, e As EventArgs) Handles ddbLayout.Click
        CustomizeLayout()
    End Sub

    Private Sub bbiSaveLayout_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiSaveLayout.ItemClick
        Try
            SaveLayout(False)
        Catch ex As Exception

        Finally
            XtraMessageBox.Show("Layout successfully saved.", "Save Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bbiSaveAsDefaultLayout_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiSaveAsDefaultLayout.ItemClick
        Try
            SaveDefaultLayout()
        Catch ex As Exception

        Finally
            XtraMessageBox.Show("Default layout successfully saved.", "Save Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Only works once a client object exists, because the new referral is created for it. On OK
    ''' the referral is added to the lookup's own collection, so it appears in the list, and then it
    ''' is selected. Using disposes the dialog after its Referral has been read.
    ''' </summary>
    Private Sub ddReferral_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddReferral.ButtonClick
        'Get a new Referral object is posible and add item to the Referral lookup list
        If Not IsNothing(_client) Then
            Using frmRef As New NewReferralForm(_client, False)
                frmRef.ShowDialog(Me)
                If frmRef.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' This assumes the lookup's DataSource is an XPCollection of Referral; any
                    ' other source type makes this cast throw.
                    CType(ddReferral.Properties.DataSource, XPCollection(Of vellaLix.Data.Referral)).Add(frmRef.Referral)
                    ddReferral.EditValue = frmRef.Referral
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The Delete key closes any open popup and clears the selection, which is how a referral can
    ''' be emptied.
    ''' </summary>
    Private Sub ddReferral_KeyDown(sender As Object, e As KeyEventArgs) Handles ddReferral.KeyDown
        If e.KeyCode = Keys.Delete Then
            CType(sender, DevExpress.XtraEditors.LookUpEdit).CancelPopup()
            CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Closing the customization window saves the edited arrangement as the current layout.
    ''' </summary>
    Private Sub lcMain_HideCustomization(sender As Object, e As EventArgs) Handles lcMain.HideCustomization
        SaveLayout(False)
    End Sub

    ''' <summary>
    ''' Opening the customization window first writes a timestamped backup of the arrangement as it
    ''' stands.
    ''' </summary>
    Private Sub lcMain_ShowCustomization(ByVal sender As Object, ByVal e As EventArgs) Handles lcMain.ShowCustomization
        SaveLayout(True)
    End Sub

    ''' <summary>
    ''' Postal codes are loaded only when the suburb field is first entered, not when the form
    ''' opens.
    ''' </summary>
    Private Sub lueSuburb_Enter(sender As Object, e As EventArgs) Handles lueSuburb.Enter
        If CType(sender, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource Is Nothing Then presenter.LoadPostalCodeList()
    End Sub


    ''' <summary>
    ''' Builds the practitioner text as a comma-separated list of permitted users, with the primary
    ''' practitioner wrapped in bold tags. Entries without a User are skipped. For example, a
    ''' primary X and a non-primary Y give "&lt;b&gt;X&lt;/b&gt;, Y, ", which is trimmed to
    ''' "&lt;b&gt;X&lt;/b&gt;, Y". With no entries the text is empty. If there is no client or it
    ''' has no ClientAccess, the text is left unchanged.
    ''' </summary>
    Private Sub ddPractitionerList_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs)

        If Not IsNothing(_client) AndAlso Not IsNothing(_client.ClientAccess) Then
            Dim displayText As String = ""

            For Each ca As Data.ClientAccess In PermittedUsers
                If Not IsNothing(ca.User) Then
                    If ca.PrimaryPractitioner Then
                        displayText += String.Format("<b>{0}</b>, ", ca.User.UserFirstLastName)
                    Else
                        displayText += String.Format("{0}, ", ca.User.UserFirstLastName)
                    End If
                End If
            Next
            If displayText.Length > 2 Then
                e.DisplayText = displayText.Substring(0, displayText.Length - 2)
            Else
                e.DisplayText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the button at index 1 opens the access dialog. Before it is shown, if no permitted user
    ''' is primary, one is chosen. With exactly one practitioner in the application, that
    ''' practitioner's row becomes primary. Otherwise the current user's row becomes primary when
    ''' their RoleID is 2, 5 or 8. On OK the access data is reloaded and the dropdown repainted.
    ''' </summary>
    Private Sub ddPractitionerList_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddPractitionerList.ButtonClick
        If e.Button.Index = 1 Then
            Try
                Dim accessView As New ClientAccessView(ClientGUID)
                accessView.StartPosition = FormStartPosition.CenterParent
                Dim hasPrimary As Boolean = False
                For Each ca As Data.ClientAccess In accessView.PermittedUsers
                    If ca.PrimaryPractitioner Then
                        hasPrimary = True
                    End If
                Next
                If Not hasPrimary Then
                    For Each ca As Data.ClientAccess In accessView.PermittedUsers
                        ' Because of the ElseIf, when there is exactly one practitioner the
                        ' current-user rule is never tried, even if that practitioner has no row
                        ' here.
                        If My.MyApplication.PractitionerList.Count = 1 Then
                            If My.MyApplication.PractitionerList(0).UserID = ca.User.UserID Then
                                ca.PrimaryPractitioner = True
                            End If
                        ElseIf ca.User.UserID = Data.PermissionsManager.CurrentUser.UserID AndAlso (ca.User.RoleID = 2 Or ca.User.RoleID = 5 Or ca.User.RoleID = 8) Then
                            ca.PrimaryPractitioner = True
                        End If
                    Next
                End If
                If accessView.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    presenterClientAccess.LoadData(False)
                    ddPractitionerList.Refresh()
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Error settings ClientAccess Records")
            End Try
        End If
    End Sub
    Public Sub ProcessNotPermitted() Implements IClientAccess.ProcessNotPermitted
    End Sub

    ''' <summary>
    ''' Sizes the popup to fit every permitted row: row height times the row count, plus the header,
    ''' plus 40. For example, 3 rows of 20 with a 22 header give 60 + 22 + 40 = 122. The width
    ''' copies the ClientAccess grid's width.
    ''' </summary>
    Private Sub ddPractitionerList_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ddPractitionerList.QueryPopUp
        Dim gvi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(ClientAccess.gvPermitted.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        Dim PopUpGridHeight As Integer = gvi.MinRowHeight * PermittedUsers.Count + gvi.ColumnRowHeight + 40   ' +40 for the border/margin
        ddPractitionerList.Properties.PopupFormSize = New Size(ClientAccess.grdPermitted.Width, PopUpGridHeight)
    End Sub
    Private Sub lcMain_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles lcMain.LayoutUpgrade
    End Sub
#End Region

#Region " Validation "
    ''' <summary>
    ''' The birth-date rule is always attached, but the name rules only when GetMedicareLicense
    ''' returns a non-empty string. Manual mode means the rules are checked only when validation is
    ''' run explicitly, not as fields lose focus. First and last names use the strict rule, while
    ''' the preferred name uses a variant that can be empty but shares the same error text.
    ''' </summary>
    Private Sub SetValidationRule()
        '' Date of Birth validation
        Dim dateRule As New CustomValidationRule
        dateRule.ErrorText = "Invalid Date of Birth"
        dateRule.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        ValidationProvider.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        ValidationProvider.SetValidationRule(deBirthdate, dateRule)
        If Not String.IsNullOrEmpty(Data.Utils.GetMedicareLicense) Then
            Dim nameRule As New PelvaRio.NameValidationRule
            nameRule.ErrorText = "Name fields can ONLY contain letters, apostrophes, hyphens and spaces. No other characters are allowed." & vbCrLf & _
                                "Hyphens & apostrophes cannot be followed or preceeded by a space."
            nameRule.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            ValidationProvider.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            ValidationProvider.SetValidationRule(FirstNameTextEdit, nameRule)
            ValidationProvider.SetValidationRule(LastNameTextEdit, nameRule)

            Dim preferredNameRule As New PelvaRio.NameCanBeNullValidationRule
            preferredNameRule.ErrorText = nameRule.ErrorText
            preferredNameRule.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            ValidationProvider.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            ValidationProvider.SetValidationRule(tePreferredName, preferredNameRule)

        End If

    End Sub
    ''' <summary>
    ''' An empty or DBNull value passes, so a blank birth date is allowed. A value that cannot be
    ''' converted to Date fails through the caught exception. Only the year is compared: 1899 fails,
    ''' and any date in next year fails. Every date in the current year passes, including later
    ''' months.
    ''' </summary>
    Public Class CustomValidationRule
        Inherits DevExpress.XtraEditors.DXErrorProvider.ValidationRule
        Public Overrides Function Validate(control As Control, value As Object) As Boolean


            If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                Try
                    Dim dteData As Date = CType(value, Date)
                    Dim yr As Integer = dteData.Year
                    If yr > DateTime.Now.Year Or yr < 1900 Then
                        Return False
                    End If
                Catch f As Exception
                    Return False
                End Try
            End If
            Return True
        End Function
    End Class
#End Region

End Class
End Namespace
