' Connects a set of editors on a form (names, birth date, gender, Medicare, DVA, health
' identifier, practitioner) to a lookup against the HI service, and keeps a find/verify button in
' step with the result. Initialise must be called first with the identifier box, its status box
' and the button; the bound-control properties attach the other inputs. Every edit to a bound
' input resets the status to Unknown and calls RefreshEnablements, which re-validates, picks the
' search kind and redraws the button. A click either runs PerformLookup, whose response fills the
' identifier and status boxes and feeds VerifiedHealthIdentifier, or re-validates once with
' highlighting.
Imports nehta.mcaR3
Imports vellaLix.Core.Nehta.HealthIdentifiers
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI
Public Class HILookupComponent
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' Highlighting only happens while HighlightIfInvalid is set, which the button click does for
    ''' the span of a single RefreshEnablements call.
    ''' </summary>
    Private Enum ControlValidationMode
        NoHighlight = 0
        HighlightIfInvalid = 1
    End Enum

    ''' <summary>
    ''' Drives the button's text, image and tooltip in RefreshButtonState; only Verified lets
    ''' VerifiedHealthIdentifier hand out the response.
    ''' </summary>
    Private Enum HILookupStatus
        Unknown
        Verified
        NotVerfied
        NotFound
    End Enum

    ''' <summary>
    ''' RefreshEnablements tries the kinds in the order IHI, Medicare, DVA; PerformLookup runs no
    ''' search for Address.
    ''' </summary>
    Private Enum HILookupType
        IHI
        Medicare
        DVA
        Address
    End Enum

    Private _hiLookupType As HILookupType
    Private _hiLookupStatus As HILookupStatus
    ''' <summary>
    ''' Set only by Initialise; RefreshEnablements quietly does nothing and SetHealthIdentifier
    ''' throws until it is True.
    ''' </summary>
    Private _isInitialised As Boolean
    Private _healthIdentifierNumberStatusControl As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Holds the last lookup or SetHealthIdentifier result; set to Nothing when a response's record
    ''' status is not 2.
    ''' </summary>
    Private _ihiResponse As IndividualHealthIdentifier = Nothing
    ''' <summary>
    ''' Verified identifier captured at the start of PerformLookup, so special-case handling can
    ''' compare it with the new response.
    ''' </summary>
    Private _ihiRequest As IndividualHealthIdentifier = Nothing
    ''' <summary>
    ''' Stays Nothing until the special-case re-verify action builds a one-item list.
    ''' </summary>
    Private _ihiHistoricals As List(Of IndividualHealthIdentifier) = Nothing
    ''' <summary>
    ''' Nullable. PerformLookup reads .Value, so a lookup before ClientGuid is set throws, and the
    ''' lookup's Catch reports that in a message box.
    ''' </summary>
    Private _clientGuid As Guid?
    ''' <summary>
    ''' Recomputed by every RefreshEnablements; decides whether a click runs the lookup or only
    ''' highlights the inputs.
    ''' </summary>
    Private _isLookupCriteriaMet As Boolean
    ''' <summary>
    ''' Stores a control's back colour the first time it is highlighted, so a later valid state can
    ''' restore it; entries are never removed.
    ''' </summary>
    Private _controlBackColours As New Dictionary(Of System.Windows.Forms.Control, Color)
    Private _controlValidationMode As ControlValidationMode
    ''' <summary>
    ''' Cache for HealthProfessionalIdentifier, cleared when the practitioner selection changes.
    ''' </summary>
    Private _hpii As String

    Public Sub Initialise(ByVal txtHealthIdentifier As DevExpress.XtraEditors.TextEdit, ByVal txtHealthIdentifierStatus As DevExpress.XtraEditors.TextEdit, btnFind As DevExpress.XtraEditors.SimpleButton)
        _healthIdentifierControl = txtHealthIdentifier
        _healthIdentifierNumberStatusControl = txtHealthIdentifierStatus
        ' The status box only displays lookup results, so it is made read-only for the user.
        _healthIdentifierNumberStatusControl.Enabled = False
        _findControl = btnFind
        _isInitialised = True
        _hiLookupStatus = HILookupStatus.Unknown
        ' Sets the first button caption, "&Find" or "&Verify" depending on whether the identifier
        ' box has text.
        RefreshEnablements()
    End Sub

    Public Sub ClearHealthIdentifier()
        ' When the text actually changes, this also fires the identifier TextChanged handler,
        ' which resets and refreshes before the explicit reset below.
        _healthIdentifierControl.Text = ""
        ResetLookup()
    End Sub


    Public Function HasUnverifiedHealthIdentifier() As Boolean
        ' True when text is present but the status is not Verified; for example, typing after a
        ' successful verify resets the status to Unknown, so this turns True.
        Return Not String.IsNullOrEmpty(_healthIdentifierControl.Text) AndAlso VerifiedHealthIdentifier Is Nothing
    End Function

    ''' <summary>
    ''' Returns True only when the user chose OK and the identifier was cleared. With nothing
    ''' unverified, or on Cancel, it falls through and returns the default False.
    ''' </summary>
    Public Function PromptDiscardUnverifiedHealthIdentifier() As Boolean
        If HasUnverifiedHealthIdentifier() Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("The health identifier '" & _healthIdentifierControl.Text & "' has not been verified. Would you like to discard it?" & vbNewLine & vbNewLine & "To verify the health identifier choose 'Cancel' and click the 'Verify' button.", "Discard Health Identifier?", MessageBoxButtons.OKCancel, MessageBoxIcon.Stop) = DialogResult.OK Then
                ClearHealthIdentifier()
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Allows a health identifier and status values to be inserted into the control outside of the normal lookup process, specifically in the case of special case NOC testing.
    ''' </summary>
    Public Sub SetHealthIdentifier(healthIdentifier As String, numberStatus As Integer, recordStatus As Integer)
        If Not _isInitialised Then Throw New Exception("The component needs to be initialised first.")

        ' When the text changes, setting it first fires TextChanged, which clears the status box
        ' and resets to Unknown. Writing the status afterwards keeps it from being wiped.
        _healthIdentifierControl.Text = healthIdentifier
        ' The integer is cast to the enum only to show its name; a value outside the enum shows as
        ' its digits.
        _healthIdentifierNumberStatusControl.Text = CType(numberStatus, ConsumerSearchIHI.IHIStatusType).ToString
        ' allowNull:=False, so an empty or invalid identifier is never marked Verified; the status
        ' then stays Unknown.
        If ValidateHealthIdentifier(allowNull:=False) Then
            _ihiResponse = New IndividualHealthIdentifier(healthIdentifier, numberStatus, recordStatus)
            _hiLookupStatus = HILookupStatus.Verified
        End If

        RefreshEnablements()
    End Sub

    Public ReadOnly Property VerifiedHealthIdentifier() As IndividualHealthIdentifier
        Get
            ' Any edit to a bound input resets the status, so this returns Nothing after edits
            ' even though _ihiResponse is kept.
            If _hiLookupStatus = HILookupStatus.Verified Then
                Return _ihiResponse
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' At times the control will present the caller with a select number of known historical ihi numbers for the client/patient.
    ''' </summary>
    Public ReadOnly Property HistoricalHealthIdentifiers() As List(Of IndividualHealthIdentifier)
        Get
            ' Nothing unless a special-case re-verify has run; each such run replaces the list.
            Return _ihiHistoricals
        End Get
    End Property

    Public WriteOnly Property ClientGuid() As Guid
        Set(ByVal value As Guid)
            ' Must be set before a lookup, since PerformLookup reads its Value.
            _clientGuid = value
        End Set
    End Property

    Private ReadOnly Property FormattedHealthIdentifier() As String
        Get
            ' Strips spaces and dashes, then round-trips through Int64, which also drops leading
            ' zeros: "1234 5678-9012 3456" gives "1234567890123456". Other characters cause a
            ' FormatException, and more than 19 digits cause an overflow.
            Return Int64.Parse((_healthIdentifierControl.Text.Replace(" ", "").Replace("-", ""))).ToString
        End Get
    End Property

    Private ReadOnly Property HealthProfessionalIdentifier() As String
        Get
            ' Resolved once and cached: the current user's own identifier wins, and otherwise the
            ' selected practitioner's identifier is used.
            If _hpii Is Nothing Then
                Dim user As Data.Users = Nothing
                Dim usersXPC As XPCollection(Of Data.Users) = Nothing
                If Not String.IsNullOrEmpty(My.MyApplication.CurrentUser.UserHealthProviderID) Then _hpii = My.MyApplication.CurrentUser.UserHealthProviderID

                ' The practitioner path runs only when the user has no identifier and the editor
                ' holds a real value.
                If String.IsNullOrEmpty(_hpii) AndAlso _practitionerControl IsNot Nothing AndAlso _practitionerControl.EditValue IsNot Nothing AndAlso Not IsDBNull(_practitionerControl.EditValue) Then

                    'If the practitioner edit control has been supplied attempt to get the value from it.
                    If _practitionerControl.EditValue.GetType() Is GetType(Integer) Then
                        Dim userID As Integer = CType(_practitionerControl.EditValue, Integer)
                        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
                        usersXPC = New XPCollection(Of Data.Users)(uow, CriteriaOperator.Parse("[UserID] = " & userID))
                        ' The user is accepted only when exactly one row matches the ID.
                        If usersXPC IsNot Nothing AndAlso usersXPC.Count = 1 Then
                            user = usersXPC(0)
                        End If

                    ElseIf _practitionerControl.EditValue.GetType Is GetType(Data.Users) Then

                        user = CType(_practitionerControl.EditValue, Data.Users)
                    End If

                    If user IsNot Nothing AndAlso Not String.IsNullOrEmpty(user.UserHealthProviderID) Then
                        _hpii = user.UserHealthProviderID
                    End If
                End If
            End If

            ' Only Nothing or a non-empty string reaches here. Nothing is not cached, so the
            ' lookup is retried on the next read.
            Return _hpii
        End Get
    End Property

#Region " Controls Bound to the Lookup Options "

    ''' <summary>
    ''' Each setter stores the control in the field that the change handlers below listen on, so
    ''' attaching a control also subscribes to its change event.
    ''' </summary>
    Public Property FirstNameControl() As DevExpress.XtraEditors.TextEdit
        Get
            Return _FirstNameControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.TextEdit)
            _FirstNameControl = value
        End Set
    End Property

    Public Property LastNameControl() As DevExpress.XtraEditors.TextEdit
        Get
            Return _LastNameControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.TextEdit)
            _LastNameControl = value
        End Set
    End Property

    Public Property DOBControl() As DevExpress.XtraEditors.DateEdit
        Get
            Return _DOBControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.DateEdit)
            _DOBControl = value
        End Set
    End Property

    Public Property GenderControl() As DevExpress.XtraEditors.ImageComboBoxEdit
        Get
            Return _genderControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.ImageComboBoxEdit)
            _genderControl = value
        End Set
    End Property

    Public Property DVANumberControl() As DevExpress.XtraEditors.TextEdit
        Get
            Return _dvaNumberControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.TextEdit)
            _dvaNumberControl = value
        End Set
    End Property

    Public Property MedicareNumberControl() As DevExpress.XtraEditors.TextEdit
        Get
            Return _medicareNumberControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.TextEdit)
            _medicareNumberControl = value
        End Set
    End Property

    Public Property MedicareIRNControl() As DevExpress.XtraEditors.ComboBoxEdit
        Get
            Return _medicareIRNControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.ComboBoxEdit)
            _medicareIRNControl = value
        End Set
    End Property

    Public Property HealthFundNumberControl() As DevExpress.XtraEditors.TextEdit
        Get
            Return _healthFundNumberControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.TextEdit)
            _healthFundNumberControl = value
        End Set
    End Property

    Public Property NDISNumberControl() As DevExpress.XtraEditors.TextEdit
        Get
            Return _ndisNumberControl
        End Get
        Set(ByVal value As DevExpress.XtraEditors.TextEdit)
            _ndisNumberControl = value
        End Set
    End Property

    ''' <summary>
    ''' Used by HealthProfessionalIdentifier as the fallback source of the identifier and by
    ''' ValidateHealthProviderIdentifier for highlighting.
    ''' </summary>
    Public Property PractitionerControl As DevExpress.XtraEditors.LookUpEdit
        Get
            Return _practitionerControl
        End Get
        Set(value As DevExpress.XtraEditors.LookUpEdit)
            _practitionerControl = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Runs one search of the kind chosen by RefreshEnablements, then in Finally turns _ihiResponse
    ''' into a status, fills the boxes and may hand off to special-case handling, which can call
    ''' this method again.
    ''' </summary>
    Private Sub PerformLookup()

        Try
            MainForm.ShowNewWaitDialog("Contacting HI Service...")

            ' Captured before ResetLookup below, because after the reset VerifiedHealthIdentifier
            ' returns Nothing.
            _ihiRequest = VerifiedHealthIdentifier
            Dim fileThumprint As String

            Dim lookupPracticeHpio As String = My.MyApplication.MPS.PracticeHPIO
            Dim lookupPractitionerHpii As String = HealthProfessionalIdentifier
            Dim userID As Integer = My.MyApplication.CurrentUser.UserID
            ' The transaction reference sent with the search is the current user's ID as text.
            Dim transactionReference As String = userID.ToString

            ResetLookup()
            RefreshEnablements()
            ' The button stays disabled for the length of the call, and Finally enables it again.
            _findControl.Enabled = False

            Select Case _hiLookupType
                Case HILookupType.IHI
                    fileThumprint = My.MyApplication.MPS.HIServiceCertificateThumbprint
                    Dim lookupService As New HIServiceBasicSearch(fileThumprint, lookupPracticeHpio, lookupPractitionerHpii, transactionReference, MPHIServiceDefaultSettings.Instance)
                    ' The IHI search sends the identifier with spaces and dashes stripped; Nothing
                    ' in the gender editor would throw here and land in Catch.
                    _ihiResponse = lookupService.ExecuteSearch(_clientGuid.Value, _firstNameControl.Text, _lastNameControl.Text, _dobControl.DateTime, _genderControl.EditValue.ToString, FormattedHealthIdentifier)

                Case HILookupType.Medicare
                    fileThumprint = My.MyApplication.MPS.HIServiceCertificateThumbprint
                    Dim lookupService As New HIServiceMedicareSearch(fileThumprint, lookupPracticeHpio, lookupPractitionerHpii, transactionReference, MPHIServiceDefaultSettings.Instance)
                    ' Both the Medicare number and the IRN are parsed here, so non-numeric input
                    ' ends in Catch rather than a search.
                    _ihiResponse = lookupService.ExecuteSearch(_clientGuid.Value, _firstNameControl.Text, _lastNameControl.Text, _dobControl.DateTime, _genderControl.EditValue.ToString, Int64.Parse(_medicareNumberControl.Text.Replace(" ", "").Replace("-", "")), Integer.Parse(_medicareIRNControl.EditValue.ToString))

                Case HILookupType.DVA
                    fileThumprint = My.MyApplication.MPS.HIServiceCertificateThumbprint
                    Dim lookupService As New HIServiceDVASearch(fileThumprint, lookupPracticeHpio, lookupPractitionerHpii, transactionReference, MPHIServiceDefaultSettings.Instance)
                    _ihiResponse = lookupService.ExecuteSearch(_clientGuid.Value, _firstNameControl.Text, _lastNameControl.Text, _dobControl.DateTime, _genderControl.EditValue.ToString, _dvaNumberControl.Text)

            End Select

            ' The wait dialog is hidden on both paths, here on success and in Catch on failure.
            MainForm.HideNewWaitDialog()

        Catch ex As Exception
            MainForm.HideNewWaitDialog()
            ' Shown as the "because" part of the message; it is empty when there is no inner
            ' exception.
            Dim innerMessage As String = If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "")
            XtraMessageBox.Show("There was an error communicating with the Health Identifier service." & vbNewLine & vbNewLine & ex.Message & " because..." & vbNewLine & "'" & innerMessage & "'", "HI Service Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally runs whether the search succeeded or threw, and evaluates whatever
            ' _ihiResponse holds at that point.
            Try

                ' For special case NOC testing only, overwrite response with fudge response
                HIServiceSpecialCaseManager.FudgeForSpecialCaseTesting(_firstNameControl.Text, _lastNameControl.Text, _ihiRequest, _ihiResponse)

                ' If special case NOC occurs, overwrite response with special case resolved IHI response and retain historical IHI request
                Dim specialCase As HIServiceSpecialCaseManager.NOCSpecialCase
                ' Must run after the fudge call so that it sees the possibly overwritten response.
                specialCase = HIServiceSpecialCaseManager.CheckForNOCSpecialCases(_ihiRequest, _ihiResponse)

                If _ihiResponse Is Nothing Then
                    _hiLookupStatus = HILookupStatus.NotFound

                Else

                    ' Only record status 2 is treated as verified.
                    Select Case _ihiResponse.RecordStatus

                        Case 2
                            ' Setting the text fires TextChanged, which clears the status box and
                            ' sets Unknown; the next two lines then restore the status so it
                            ' sticks.
                            _healthIdentifierControl.Text = _ihiResponse.ToString
                            _healthIdentifierNumberStatusControl.Text = CType(_ihiResponse.NumberStatus, ConsumerSearchIHI.IHIStatusType).ToString
                            _hiLookupStatus = HILookupStatus.Verified

                        Case Else
                            ' Any other record status discards the response, so
                            ' VerifiedHealthIdentifier can never return it.
                            _ihiResponse = Nothing
                            _hiLookupStatus = HILookupStatus.NotVerfied

                    End Select

                End If

                _findControl.Enabled = True
                RefreshEnablements()

                ' DoEvents lets the updated boxes repaint before the special-case action prompts
                ' the user.
                If specialCase <> 0 Then
                    ' Now that UI controls have been updated with specialCase resolved IHI number we can reset
                    ' so that we can show the real commence reverify message if we need to
                    Windows.Forms.Application.DoEvents()

                    ' Passes the re-verify callback, which may start a nested PerformLookup.
                    HIServiceSpecialCaseManager.ActionSpecialCase(_ihiResponse, specialCase, AddressOf Me.NOCSpecialCase_ReVerifyResolvedIHIAction)
                End If

            Catch ex As Exception
                Throw ex
            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Records the originally requested number as a historical identifier, carrying the resolved
    ''' response's statuses, then looks up again. It needs both _ihiRequest and _ihiResponse to be
    ''' set.
    ''' </summary>
    Private Sub NOCSpecialCase_ReVerifyResolvedIHIAction()

        ' Add the request IHI as a historical IHI so caller can capture it if they choose to do so
        Dim histIhi As New IndividualHealthIdentifier(_ihiRequest.ToString, _ihiResponse.NumberStatus, _ihiResponse.RecordStatus)
        _ihiHistoricals = New List(Of IndividualHealthIdentifier)
        _ihiHistoricals.Add(histIhi)

        ' Kick off new lookup with resolved IHI number
        PerformLookup()

    End Sub

    ''' <summary>
    ''' The first block sets _isLookupCriteriaMet from the demographics, the identifier format and
    ''' the provider identifier. The second block picks the search kind. Each validation also
    ''' highlights while in highlight mode.
    ''' </summary>
    Private Sub RefreshEnablements()
        If Not _isInitialised Then Exit Sub

        _isLookupCriteriaMet = True
        If Not ValidateControl(_firstNameControl) Then _isLookupCriteriaMet = False
        If Not ValidateControl(_lastNameControl) Then _isLookupCriteriaMet = False
        If Not ValidateControl(_dobControl) Then _isLookupCriteriaMet = False
        If Not ValidateControl(_genderControl) Then _isLookupCriteriaMet = False
        ' The default allowNull lets an empty identifier pass, so a Medicare or DVA search can
        ' still meet the criteria.
        If Not ValidateHealthIdentifier() Then _isLookupCriteriaMet = False
        If Not ValidateHealthProviderIdentifier() Then _isLookupCriteriaMet = False

        Dim isCriteriaMet As Boolean = True

        ' isCriteriaMet is always True, so each branch just tests whether its validation passed.
        ' For example, a blank identifier fails here with allowNull False, and a valid Medicare
        ' number then selects Medicare.
        If isCriteriaMet = ValidateHealthIdentifier(False) Then
            _hiLookupType = HILookupType.IHI

        ElseIf isCriteriaMet = (ValidateControl(_medicareNumberControl) AndAlso ValidateMedicareNumber(False)) Then
            _hiLookupType = HILookupType.Medicare
            ' DVA is not used for this search, so its control is reported as valid, which restores
            ' its colour if it was highlighted.
            ToggleControlHighlight(_dvaNumberControl, True)

        ElseIf isCriteriaMet = (ValidateControl(_dvaNumberControl) AndAlso ValidateDvaNumber(False)) Then
            _hiLookupType = HILookupType.DVA
            ToggleControlHighlight(_medicareNumberControl, True)

        Else
            ' Without any usable identifier source, the click only highlights.
            _isLookupCriteriaMet = False
        End If

        RefreshButtonState(_hiLookupStatus)
    End Sub

    Private Sub RefreshButtonState(ByVal lookupStatus As HILookupStatus)
        Dim ihiFieldIsValid As Boolean = False

        ' Valid here only means non-empty; the format is not checked.
        If _healthIdentifierControl.EditValue IsNot Nothing AndAlso Not String.IsNullOrEmpty(_healthIdentifierControl.EditValue.ToString) Then
            ihiFieldIsValid = True
        End If

        Select Case lookupStatus
            Case HILookupStatus.NotVerfied
                _findControl.Image = My.Resources.Alert_16
                _findControl.ToolTip = "A health identifier was found with status 'Unverified'."
                _findControl.Text = "Unverified"

            Case HILookupStatus.NotFound
                _findControl.Image = My.Resources.close_16
                If ihiFieldIsValid Then
                    _findControl.ToolTip = "The health identifier '" & _healthIdentifierControl.EditValue.ToString & "' could not be verified for this client."
                    _findControl.ToolTip &= vbNewLine & " Remove the health identifier to perform a lookup based on Medicare or DVA number."
                    ' The hint pops up at once rather than waiting for a hover.
                    ToolTipController.ShowHint(_findControl.ToolTip, _findControl, DevExpress.Utils.ToolTipLocation.BottomLeft)
                Else
                    _findControl.ToolTip = "A health identifier was not found"
                End If
                _findControl.Text = "Not found"

            Case HILookupStatus.Unknown
                _findControl.Image = My.Resources.Search16
                _findControl.ToolTip = ""
                If ihiFieldIsValid Then
                    ' The ampersand marks the keyboard mnemonic letter.
                    _findControl.Text = "&Verify"
                Else
                    _findControl.Text = "&Find"
                End If

            Case HILookupStatus.Verified
                _findControl.Image = My.Resources.ok_16
                _findControl.ToolTip = "A verified health identifier was found."
                _findControl.Text = "Verified"

        End Select

    End Sub

    Private Function CheckPermission() As Boolean
        Return MainForm.PermittedToRun(1030, False)
    End Function

    ''' <summary>
    ''' _ihiResponse is kept, but the Unknown status hides it from VerifiedHealthIdentifier.
    ''' </summary>
    Private Sub ResetLookup()
        _healthIdentifierNumberStatusControl.Text = ""
        _hiLookupStatus = HILookupStatus.Unknown
    End Sub

#Region " Control Validation "

    ''' <summary>
    ''' The helper reports validity through isValid. With allowNull True, an empty box counts as
    ''' valid.
    ''' </summary>
    Private Function ValidateHealthIdentifier(Optional ByVal allowNull As Boolean = True) As Boolean
        Dim isValid As Boolean
        HIServiceFormHelper.Validate_HealthIdentifier(_healthIdentifierControl, isValid, allowNull)
        ToggleControlHighlight(_healthIdentifierControl, isValid)
        Return isValid
    End Function

    Private Function ValidateMedicareNumber(Optional ByVal allowNull As Boolean = True) As Boolean
        Dim isValid As Boolean
        ' With no Medicare control attached, isValid stays False.
        If _medicareNumberControl IsNot Nothing Then
            HIServiceFormHelper.Validate_MedicareNumber(_medicareNumberControl, isValid, allowNull)
            ToggleControlHighlight(_medicareNumberControl, isValid)
        End If
        Return isValid
    End Function

    Private Function ValidateDvaNumber(Optional ByVal allowNull As Boolean = True) As Boolean
        Dim isValid As Boolean
        ' With no DVA control attached, isValid stays False.
        If _dvaNumberControl IsNot Nothing Then
            HIServiceFormHelper.Validate_DvaCardNumber(_dvaNumberControl, isValid, allowNull)
            ToggleControlHighlight(_dvaNumberControl, isValid)
        End If
        Return isValid
    End Function

    ''' <summary>
    ''' The return value depends only on whether an identifier resolved. isValid only drives the
    ''' practitioner highlight: it turns False when nothing is selected, while a selection with no
    ''' identifier shows an error message in highlight mode instead.
    ''' </summary>
    Private Function ValidateHealthProviderIdentifier() As Boolean
        Dim isValid As Boolean = True
        Dim hpii As String = HealthProfessionalIdentifier
        If _practitionerControl IsNot Nothing Then
            If hpii Is Nothing Then
                If _practitionerControl.EditValue Is Nothing Then
                    isValid = False
                ElseIf _controlValidationMode = ControlValidationMode.HighlightIfInvalid Then
                    HIServiceFormHelper.DisplayHPIIVaidationErrorMessage()
                End If
            End If
            ToggleControlHighlight(_practitionerControl, isValid)
        End If
        Return hpii IsNot Nothing
    End Function

    Private Function ValidateControl(ByVal control As DevExpress.XtraEditors.BaseEdit) As Boolean
        Dim isValid As Boolean = True

        ' Invalid when the control is missing, Nothing, DBNull or has empty text, such as a date
        ' editor with no date or an unselected combo.
        If control Is Nothing OrElse _
            control.EditValue Is Nothing OrElse _
            control.EditValue.Equals(DBNull.Value) OrElse _
            String.IsNullOrEmpty(control.EditValue.ToString) _
            Then
            isValid = False
        End If

        If control IsNot Nothing Then
            ToggleControlHighlight(control, isValid)
        End If

        Return isValid

    End Function

    Private Sub ToggleControlHighlight(ByVal Control As System.Windows.Forms.Control, ByVal IsValid As Boolean)
        Dim highlightColour As Color = Color.MistyRose

        ' Outside highlight mode, invalid controls keep whatever colour they have, so a
        ' highlighted control stays highlighted until it becomes valid.
        If Not IsValid And _controlValidationMode = ControlValidationMode.HighlightIfInvalid Then
            If Not _controlBackColours.ContainsKey(Control) Then
                _controlBackColours.Item(Control) = Control.BackColor
            End If
            Control.BackColor = highlightColour
        Else
            If IsValid AndAlso _controlBackColours.ContainsKey(Control) Then
                Control.BackColor = _controlBackColours.Item(Control)
            End If
        End If
    End Sub

#End Region

#Region " Control Event Handlers "

    Private Sub _btnFind_Click(sender As Object, e As EventArgs) Handles _findControl.Click
        Try
            ' No lookup and no highlighting happen without the permission.
            If Not CheckPermission() Then Exit Sub

            If _isLookupCriteriaMet Then
                PerformLookup()
            Else
                ' Highlighting is switched on for one refresh and then off again, so later typing
                ' does not paint controls as the user goes.
                _controlValidationMode = ControlValidationMode.HighlightIfInvalid
                RefreshEnablements()
                _controlValidationMode = ControlValidationMode.NoHighlight
            End If


        Catch ex As Exception
            XtraMessageBox.Show("There was an unexpected error performing the HI Service lookup. The following error has occured:" & vbNewLine & vbNewLine & ex.Message, "HI Service Lookup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub _firstNameControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _FirstNameControl.TextChanged
        ' Any change to the search inputs voids the previous result.
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _lastNameControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _LastNameControl.TextChanged
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _dobControl_DateTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _DOBControl.DateTimeChanged
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _genderControl_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _genderControl.EditValueChanged
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _medicareNumberControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _medicareNumberControl.TextChanged
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _medicareIRNControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _medicareIRNControl.TextChanged
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _dvaNumberControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _dvaNumberControl.TextChanged
        ResetLookup()
        RefreshEnablements()
    End Sub

    Private Sub _practitionerControl_EditValueChanged(sender As Object, e As EventArgs) Handles _practitionerControl.EditValueChanged
        ' Dropping the cache makes the next refresh resolve the identifier from the new selection;
        ' the lookup status is left as is.
        _hpii = Nothing
        RefreshEnablements()
    End Sub

    Private Sub _healthIdentifierControl_TextChanged(sender As Object, e As EventArgs) Handles _healthIdentifierControl.TextChanged

        ResetLookup()

        RefreshEnablements()

        ' Called with the default allowNull, so an empty box is not marked "Invalid". This runs
        ' after RefreshEnablements so the status text is not overwritten.
        If Not ValidateHealthIdentifier() Then
            _healthIdentifierNumberStatusControl.Text = "Invalid"
        End If

    End Sub

#End Region

End Class
End Namespace
