' Collects the details for a new client, checks them and saves the client with its address, phone,
' email, history and health identifier in one unit of work. When the form loads it commits a
' client row at once, so ClientGUID has a value before the access grid, the health identifier
' lookup and the referral lists read it. Clicking OK runs the checks in a set order and stops at
' the first that fails. Only when every check passes does AddClient fill that client row and
' commit it. If the form closes with any result other than OK, the presenter resets the next
' client ID and deletes the row created on load.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI

    Partial Public Class ClientNew
        Inherits XtraForm
        Implements IClientNew
        Implements IClientAccess

        Public Sub New()

            InitializeComponent()

            Me.Icon = My.Resources.bpa

            LoadLayout()

            ' The presenter must exist before GetNewClientID below and before ClientNew_Load,
            ' which relies on presenter.Uow.
            presenter = New ClientNewPresenter(Me)

            ' Runs before the AutoGenerateClientID option is read on the next lines.
            Call ApplicationEnums.CheckDefaultIDGenerationOptions()

            ' The option text is lower-cased and compared to "true", so "TRUE" or "True" locks the
            ' field. An empty default, or any other value, leaves it editable.
            If CalteBex.Config.getDBOptionValue("AutoGenerateClientID", "").ToLower.Equals("true") = False Then
                txtFriendlyClientID.Enabled = True
            Else
                txtFriendlyClientID.Enabled = False  'Don't allow user to change FriendlyClientID
            End If

            ' Whether the field is editable or not, it starts with the ID the presenter proposes.
            txtFriendlyClientID.Text = presenter.GetNewClientID

            SetValidationRule()

        End Sub

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            ' The cursor is saved here so the Finally block can restore it on every exit path,
            ' including the early Exit Subs.
            Dim currentCursor As Cursor = Cursor.Current

            Try
                CType(My.Application.OpenForms("MainForm"), MainForm).statBarLeft.Caption = "Saving Client..."
                Cursor.Current = Cursors.WaitCursor
                ' Errors left over from an earlier click are cleared, so HasErrors below reflects
                ' only this attempt.
                ErrorProvider.ClearErrors()

                HIServiceFormHelper.Validate_MedicareNumber(MedicareNumberTextEdit, ErrorProvider, True)
                HIServiceFormHelper.Validate_MedicareReferenceNumber(MedicareReferenceNumberList, ErrorProvider, True)
                HIServiceFormHelper.Validate_DvaCardNumber(DVANumberTextEdit, ErrorProvider, True)
                ValidatePhoneAndEmail()
                ValidateHealthIdentifier()

                ' Field-level errors set by the helpers and the two Validate methods are checked
                ' first. ValidationProvider, which holds the rules that SetValidationRule attaches
                ' in the constructor, is checked only after they pass.
                If ErrorProvider.HasErrors = True Then
                    XtraMessageBox.Show("Please correct all errors.", "New Client", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim Valid As Boolean = ValidationProvider.Validate
                If Not Valid Then
                    XtraMessageBox.Show("Please correct Name and/or Date of Birth.", "New Client", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim ClientID As String = txtFriendlyClientID.Text
                ' An empty ID skips the uniqueness check entirely; a non-empty one is checked by
                ' the presenter against the database.
                If ClientID.Length > 0 Then
                    If Not ValidateClientID(ClientID) Then
                        XtraMessageBox.Show(String.Format("Client ID must be unique - ID: {0} already exists in the database. Please enter another.", ClientID), "Duplicate Client ID detected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                Dim FoundPP As Boolean
                ' A primary practitioner counts only if its entry has a User. A row marked primary
                ' with no User does not satisfy the check.
                For Each PermittedUser In PermittedUsers
                    If Not IsNothing(PermittedUser.User) Then
                        If PermittedUser.PrimaryPractitioner = True Then
                            FoundPP = True
                        End If
                    End If
                Next
                If FoundPP = False Then
                    XtraMessageBox.Show("Please set the Primary Practitioner before proceeding.", "No Primary Practitioner selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' When an unverified identifier exists, the user is asked whether to discard it.
                ' The save continues only if they agree.
                If hiLookup.HasUnverifiedHealthIdentifier AndAlso hiLookup.PromptDiscardUnverifiedHealthIdentifier = False Then
                    ' Don't discard unverified health identifier, so client not saved.
                    Exit Sub
                End If

                ' Any exception from AddClient is rethrown and lands in the Catch below, which
                ' shows its message and leaves the form open.
                AddClient()

                Me.DialogResult = Windows.Forms.DialogResult.OK

                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error adding New Client...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                CType(My.Application.OpenForms("MainForm"), MainForm).statBarLeft.Caption = "Ready..."
                Cursor.Current = currentCursor
            End Try

        End Sub

        Private Sub ValidateHealthIdentifier()
            ' Applies only when the option reads "true" (any case). It then needs a verified
            ' identifier from hiLookup; typed text alone does not count.
            If CalteBex.Config.getDBOptionValue("HIService_ClientHealthIdentifierRequired", "").ToLower.Equals("true") AndAlso hiLookup.VerifiedHealthIdentifier Is Nothing Then
                ErrorProvider.SetError(HealthIdentifierTextEdit, "A verified health identifier is required")
            End If
        End Sub

        Private Function ValidateClientID(ID As String) As Boolean
            Return presenter.ValidateClientID(ID)
        End Function

        ''' <summary>
        ''' Besides the phone and email rules, this also checks that both names are present. Each
        ''' rule marks its own control, so several errors can show at once.
        ''' </summary>
        Private Sub ValidatePhoneAndEmail()
            If String.IsNullOrEmpty(FirstNameTextEdit.Text) Then
                ErrorProvider.SetError(FirstNameTextEdit, "First name is required")
            End If

            If String.IsNullOrEmpty(LastNameTextEdit.Text) Then
                ErrorProvider.SetError(LastNameTextEdit, "Last name is required")
            End If

            ' With SMS ticked, two separate rules apply: a phone number must be present, and the
            ' selected phone type must be a mobile type.
            If SMS_ReminderCheckEdit.Checked And PhoneNoTextEdit.Text = String.Empty Then
                ErrorProvider.SetError(PhoneNoTextEdit, "SMS Reminder Required, but no Phone Number supplied")
            End If

            If Email_ReminderCheckEdit.Checked And EmailAddressTextEdit.Text = String.Empty Then
                ErrorProvider.SetError(EmailAddressTextEdit, "Email Reminder Required, but no EmailAddress supplied")
            End If

            If SMS_ReminderCheckEdit.Checked And Not IsMobilePhoneTypeSelected() Then
                ErrorProvider.SetError(PhoneTypeIDLookUpEdit, "SMS Reminder Required, but the Phone Type selected is not a Mobile Phone")
            End If

            If Phone_ReminderCheckEdit.Checked And PhoneTypeIDLookUpEdit.EditValue Is Nothing Then
                ErrorProvider.SetError(PhoneTypeIDLookUpEdit, "Phone Reminder Required, but no Phone Type selected")
            End If

            ' These two rules make number and type a pair: filling only one of them is an error.
            ' AddPhone depends on this.
            If PhoneNoTextEdit.Text <> "" And PhoneTypeIDLookUpEdit.EditValue Is Nothing Then
                ErrorProvider.SetError(PhoneTypeIDLookUpEdit, "Phone number entered, but no Phone Type selected")
            End If

            If PhoneNoTextEdit.Text = "" And PhoneTypeIDLookUpEdit.EditValue IsNot Nothing Then
                ErrorProvider.SetError(PhoneNoTextEdit, "Phone Type selected, but no Phone Number entered")
            End If

            If (teAddressLine1.Text <> "" Or teAddressLine2.Text <> "") And lueSuburb.EditValue Is Nothing Then
                ErrorProvider.SetError(lueSuburb, "Entered an address, but no Post Code selected")
            End If
        End Sub

        Private Function IsMobilePhoneTypeSelected() As Boolean

            If PhoneTypeIDLookUpEdit.EditValue Is Nothing Then
                Return False
            End If

            ' EditValue holds a PhoneType object. Its GUID is looked up again in the presenter's
            ' unit of work, and IsMobilePhoneType is read from the object found there.
            Dim selectedPhoneType As PhoneType = DirectCast(PhoneTypeIDLookUpEdit.EditValue, PhoneType)

            Return presenter.Uow.FindObject(Of PhoneType)(CriteriaOperator.Parse("PhoneTypeGUID = ?", selectedPhoneType.PhoneTypeGUID)).IsMobilePhoneType

        End Function

        Private Sub ClientNew_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
            ' Cancel, and closing from the title bar (which leaves DialogResult unset), both take
            ' this branch. Only a completed OK keeps the row created on load.
            If Me.DialogResult <> Windows.Forms.DialogResult.OK Then
                presenter.ResetNextClientID()
                presenter.DeleteNewClientRecord()
            End If
        End Sub

        Private Sub ClientNew_Load(sender As Object, e As EventArgs) Handles Me.Load
            ' The row is committed at once with fixed names. ClientGUID is copied from it, and the
            ' access grid, hiLookup, the referral query and the referred-by filter below all use
            ' that value.
            _client = New Client(presenter.Uow)
            _client.FirstName = "DeleteMe"
            _client.LastName = "DeleteMe"
            presenter.Uow.CommitChanges()
            ClientGUID = _client.ClientGUID

            ClientAccess = New ClientAccessGrid(Me)
            ClientAccess.LoadData()
            ClientAccess.gvPermitted.OptionsBehavior.Editable = False
            ClientAccessPopup.Controls.Add(ClientAccess)
            presenterClientAccess = New ClientAccessPresenter(Me, True)

            ' hiLookup is given the name, birth date, gender and card-number controls so it can
            ' read their values when searching. It also gets the GUID of the row just committed.
            With hiLookup
                .Initialise(HealthIdentifierTextEdit, HealthIdentifierStatusTextEdit, btnFindHealthIdentifier)
                .FirstNameControl = FirstNameTextEdit
                .LastNameControl = LastNameTextEdit
                .DOBControl = deBirthdate
                .GenderControl = ddGender

                .ClientGuid = ClientGUID

                .MedicareNumberControl = MedicareNumberTextEdit
                .MedicareIRNControl = MedicareReferenceNumberList
                .DVANumberControl = DVANumberTextEdit
                .HealthFundNumberControl = HealthFundNumberTextEdit
                .NDISNumberControl = NDISNumberTextEdit

                .PractitionerControl = Nothing
            End With

            ' Must run after _client is set above, because the referral query filters on
            ' _client.ClientGUID.
            GetClientReferrals()

            With ddReferredByClient.Properties
                Dim sNameSorting As String
                If My.Application.MPS.ClientNameLastFirst = True Then
                    sNameSorting = Client.Fields.ClientLastFirstName.PropertyName
                Else
                    sNameSorting = Client.Fields.ClientFirstLastName.PropertyName
                End If

                ' The referred-by list uses its own new UnitOfWork rather than presenter.Uow. It
                ' shows clients of entry type 1 and leaves out the row just created, so a client
                ' cannot be chosen as its own referrer.
                .DataSource = New XPCollection(Of Client)(New UnitOfWork(XpoDefault.DataLayer), CriteriaOperator.Parse("[ClientEntryTypeID] = ? AND (NOT ClientGUID = ?)", 1, ClientGUID), New SortProperty(sNameSorting, SortingDirection.Ascending))
                .ValueMember = "ClientGUID"
                .DisplayMember = sNameSorting
                .Columns.Clear()
                .Columns.Add(New LookUpColumnInfo(sNameSorting))
                .ShowHeader = False
            End With

            ' The handler is attached in Load, not in the designer, so the custom display text
            ' applies only once the form has loaded.
            AddHandler ddPractitionerList.CustomDisplayText, AddressOf ddPractitionerList_CustomDisplayText

        End Sub

        Private Sub AddClient()
            Try
                ' With either name empty nothing is written or committed. ValidatePhoneAndEmail
                ' normally stops that case earlier.
                If Len(FirstNameTextEdit.Text) > 0 AndAlso Len(LastNameTextEdit.Text) > 0 Then

                    _client.FirstName = FirstNameTextEdit.Text
                    _client.LastName = LastNameTextEdit.Text

                    _client.ClientLastUpdatedBy = My.Application.CurrentUser.UserID
                    _client.ClientLastUpdated = Now
                    _client.ClientCreatedBy = My.Application.CurrentUser.UserID
                    _client.ClientCreated = Date.Now

                    _client.SMS_Reminder = SMS_ReminderCheckEdit.Checked
                    _client.Email_Reminder = Email_ReminderCheckEdit.Checked
                    _client.Phone_Reminder = Phone_ReminderCheckEdit.Checked
                    _client.FriendlyClientID = txtFriendlyClientID.Text
                    ' entry type 1 = client 
                    _client.ClientEntryTypeID = 1
                    _client.MedicareNo = MedicareNumberTextEdit.Text
                    ' An empty reference number is stored as 0. "2" is stored as 2, and
                    ' non-numeric text makes CInt throw, which btnOK_Click reports.
                    If String.IsNullOrEmpty(MedicareReferenceNumberList.Text) Then
                        _client.MedicareReferenceNumber = 0
                    Else
                        _client.MedicareReferenceNumber = CInt(MedicareReferenceNumberList.Text)
                    End If

                    _client.MedicareExpiry = MedicareExpiryDate.Text
                    _client.DVANumber = DVANumberTextEdit.Text
                    _client.HealthFundMemberID = HealthFundNumberTextEdit.Text
                    _client.NDISNumber = NDISNumberTextEdit.Text
                    ' EditValue is the ClientGUID of the chosen client, or Nothing if none is
                    ' chosen, because ValueMember is ClientGUID.
                    _client.ReferredByClient = ddReferredByClient.EditValue

                    If Not IsNothing(deBirthdate.EditValue) Then
                        _client.DateOfBirth = CDate(deBirthdate.EditValue)
                    End If

                    If Not IsNothing(lueMaritalStatus.EditValue) Then
                        _client.MaritalStatusGUID = DirectCast(lueMaritalStatus.EditValue, MaritalStatus).MaritalStatusGUID
                    End If

                    If Not IsNothing(ddGender.EditValue) Then
                        _client.Gender = CStr(ddGender.EditValue)
                    End If
                    _client.PreferredName = tePreferredName.Text

                    If Not IsNothing(lueTitle.EditValue) Then
                        _client.ClientTitleGUID = DirectCast(lueTitle.EditValue, Data.Titles).TitleGUID
                    End If
                    If Not IsNothing(lueOccupation.EditValue) Then
                        _client.OccupationGUID = DirectCast(lueOccupation.EditValue, Data.Occupations).OccupationGUID
                    End If
                    If Not IsNothing(lueEthnicity.EditValue) Then
                        _client.EthnicityGUID = DirectCast(lueEthnicity.EditValue, Data.Ethnicity).EthnicityGUID
                    End If
                    If Not IsNothing(lueHealthFund.EditValue) Then
                        _client.HealthFundGUID = DirectCast(lueHealthFund.EditValue, Data.HealthFund).HealthFundGUID
                    End If
                    If Not IsNothing(luePaymentType.EditValue) Then
                        _client.PreferredPaymentTypeGUID = DirectCast(luePaymentType.EditValue, Data.PaymentTypes).PaymentTypeGUID
                    End If
                    If ThirdPartyBillLookupEdit.EditValue IsNot Nothing Then
                        _client.ThirdPartyBillableGUID = DirectCast(ThirdPartyBillLookupEdit.EditValue, Data.Client).ClientGUID
                    End If
                    ' The address and phone are added before the commit. If either returns False
                    ' the method exits before CommitChanges, and nothing from this save is
                    ' written.
                    If AddAddress() = False Then Exit Sub
                    AddClientHistory()
                    AddEmail()
                    If AddPhone() = False Then Exit Sub
                    AddHealthIdentifier()

                    ' One commit writes the client and every address, history, email, phone and
                    ' identifier object created in presenter.Uow above.
                    presenter.Uow.CommitChanges()
                    ' Syncing the Clients group and reloading the appointment book's wait list
                    ' happen only after a successful commit.
                    CType(My.Application.OpenForms("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.Clients)

                    If Not IsNothing(MainForm.ApptBook) Then MainForm.ApptBook.LoadWaitListClients()
                End If
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Private Function AddAddress() As Boolean
            If String.IsNullOrEmpty(teAddressLine1.Text) = False AndAlso IsNothing(lueSuburb.EditValue) Then
                XtraMessageBox.Show("An address must include a Postcode", "No Postcode Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            ElseIf String.IsNullOrEmpty(teAddressLine1.Text) OrElse IsNothing(lueSuburb.EditValue) Then
                Return True
            End If
            Try

                Dim addr1 As Address
                addr1 = New Address(presenter.Uow)

                addr1.AddressLine1 = teAddressLine1.Text
                addr1.AddressLine2 = teAddressLine2.Text
                addr1.Postcode = DirectCast(lueSuburb.EditValue, Postcode)

                'if access to address collection is needed externally at a later date, i.e. when adding additional addresses 
                'try using a similar function to that found in MainForm re calc of primary address for client.

                addr1.AddressType = presenter.Uow.FindObject(Of AddressType)(CriteriaOperator.Parse("AddressType_ = ?", "Home"))
                _client.Addresses.Add(addr1)

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error adding Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            Return True
        End Function

        Private Sub AddEmail()
            If EmailAddressTextEdit.Text <> String.Empty Then
                Dim email As New Email(presenter.Uow)

                email.EmailAddress = EmailAddressTextEdit.Text
                ' The single email entered on this form always becomes the primary one.
                email.PrimaryEmail = True

                _client.Emails.Add(email)
            End If
        End Sub

        ''' <summary>
        ''' No number and no type means no phone is added, and the save continues. A number with no
        ''' type stops the save. Every other case reaches Else, and the checks in btnOK_Click have
        ''' already blocked a type with no number.
        ''' </summary>
        Private Function AddPhone() As Boolean
            If String.IsNullOrEmpty(PhoneNoTextEdit.Text) AndAlso IsNothing(PhoneTypeIDLookUpEdit.EditValue) Then
                Return True
            ElseIf String.IsNullOrEmpty(PhoneNoTextEdit.Text) = False AndAlso IsNothing(PhoneTypeIDLookUpEdit.EditValue) Then
                XtraMessageBox.Show("Please select a Phone Type when entering a Phone Number", "No Phone Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            Else
                Dim phone1 As New Phone(presenter.Uow)

                phone1.PhoneNo = PhoneNoTextEdit.Text
                phone1.PhoneType = DirectCast(PhoneTypeIDLookUpEdit.EditValue, PhoneType)
                phone1.PrimaryPhone = True

                _client.Phones.Add(phone1)
                Return True
            End If
        End Function

        Private Sub AddClientHistory()
            Dim history As ClientHistory

            ' Creating the object in presenter.Uow and pointing it at _client is enough: the
            ' commit in AddClient saves it.
            history = New ClientHistory(presenter.Uow)

            history.Client = _client
        End Sub

        Private Sub AddHealthIdentifier()
            Try
                ' The verified identifier from hiLookup is passed even when it is Nothing. Errors
                ' here show a message but do not stop the commit that follows in AddClient.
                _client.HealthIdentifierUpdate(presenter.Uow, hiLookup.VerifiedHealthIdentifier, True, Nothing)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error adding health identifier", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Me.Close()

        End Sub

        ''' <summary>
        ''' One backing value serves both IClientNew and IClientAccess, so the presenters behind
        ''' either interface see the GUID of the row created on load.
        ''' </summary>
        Public Property ClientGUID As System.Guid Implements IClientNew.ClientGUID, IClientAccess.ClientGUID
            Get
                Return _clientID
            End Get
            Set(Value As System.Guid)
                _clientID = Value
            End Set
        End Property

        Private Sub SMS_ReminderCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles SMS_ReminderCheckEdit.CheckedChanged

            ' Ticking SMS with no type chosen selects the first phone type marked as mobile.
            ' Unticking it, or ticking when a type is already chosen, changes nothing.
            If SMS_ReminderCheckEdit.Checked AndAlso IsNothing(PhoneTypeIDLookUpEdit.EditValue) Then
                PhoneTypeIDLookUpEdit.EditValue = presenter.Uow.FindObject(Of PhoneType)(CriteriaOperator.Parse("IsMobilePhoneType = ?", True))
                ' FindObject found no mobile type, so the lookup stays empty and the user is
                ' warned. ValidatePhoneAndEmail will still block saving while SMS stays ticked.
                If PhoneTypeIDLookUpEdit.EditValue Is Nothing Then
                    XtraMessageBox.Show("There are no Mobile Phone Types defined in the database.  An SMS must be sent to a Mobile Phone.  See the System > Data Maintenance menu to edit the Phone Types", "No Mobile Phone Type Defined", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        End Sub

        Sub GetClientReferrals()
            With ddReferral.Properties
                ' "This" makes EditValue the Referral object itself rather than one of its fields.
                .ValueMember = "This"
                If My.Application.MPS.ClientNameLastFirst = True Then
                    .DisplayMember = "ReferrerLastFirstName"
                Else
                    .DisplayMember = "ReferrerFirstLastName"
                End If
                ' The list shows only referrals already linked to this client's GUID. For a client
                ' just created it starts empty.
                .DataSource = New XPCollection(Of Referral)(presenter.Uow, CriteriaOperator.Parse("Client.ClientGUID = ?", _client.ClientGUID))
                .Columns.Clear()
            End With
            ' The name column follows the display member chosen above, so it switches between
            ' last-first and first-last order along with the list.
            ddReferral.Properties.Columns.Add(New LookUpColumnInfo(ddReferral.Properties.DisplayMember.ToString, 200, "Name"))
            ddReferral.Properties.Columns.Add(New LookUpColumnInfo("ReferralDate", 100, "Date"))
            ddReferral.Properties.Columns.Add(New LookUpColumnInfo("ReferralDurationNoOfVisits", 80, "Total"))
            ddReferral.Properties.Columns.Add(New LookUpColumnInfo("EAPReferralQtyUsed", 80, "Used"))
            ddReferral.Properties.Columns.Add(New LookUpColumnInfo("EAPReferralNumber", 150, "Referral Number"))
        End Sub
        ''' <summary>
        ''' Set once per form instance, when the form is constructed: the UserFiles folder joined
        ''' with the current user's ID as a subfolder name.
        ''' </summary>
        Private ReadOnly userDir As String = System.IO.Path.Combine(My.Application.MPS.UserFiles, My.Application.CurrentUser.UserID.ToString)

    End Class
End Namespace
