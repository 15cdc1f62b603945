' Handles saving, deleting and lookup binding for the client editing control. SaveClient first
' posts pending grid and binding edits through EndClientEdit, then checks the client-details,
' consultation and contacts units of work for tracked changes. When there are changes, it asks the
' user about them, checks the record lock and saves each changed section through the presenter.
' After that it updates reminders and task counts, raises ClientSaveSuccessful and syncs client
' data. DeleteClient refuses to delete any client with ledger or invoice-item history. The
' property setters bind presenter-supplied collections to lookup editors, and spell-check mode and
' grid layouts are written to the registry.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo

Imports vellaLix.Data

Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.UI
Imports DevExpress.XtraTreeList
Imports vellaLix.UI.MainForm
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraScheduler.Reporting
Imports System.Windows.Documents
Imports DevExpress.XtraEditors.Mask
Imports My


Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IClient
    Implements MPPresenter.IClientAccess

#Region " Methods "

    ''' <summary>
    ''' Returns True when there is nothing to save, when the save completes, or when the control was
    ''' disposed mid-save. Returns False on Cancel at any prompt, on a failed validation, or on any
    ''' other exception. IsAutosave is not read in this body; PromptUser alone decides whether the
    ''' user is asked.
    ''' </summary>
    Public Function SaveClient(ByVal IsAutosave As Boolean, ByVal PromptUser As Boolean) As Boolean

        ' Progress marker included in the error dialog so a failure can be located by step.
        Dim lineNum As Integer = 0
        ' Section result codes: -1 means not reached, -2 means the save was not required, and 0 is
        ' treated as success by the summary in the Catch block; any other value is reported as
        ' failed.
        Dim consSaveResult As Integer = -1
        Dim histSaveResult As Integer = -1
        Dim clientSaveResult As Integer = -1
        Dim conSaveResult As Integer = -1

        Try

            Cursor = Cursors.WaitCursor

            ' With no client loaded there is nothing to persist, so this counts as success and
            ' callers can carry on closing.
            If IsNothing(Client) Then
                SaveClient = True
                Exit Function
            End If

            '1. End current edit and close any other pop-ups etc 
            lineNum = 1
            ' Posts open editors and ends binding edits so TrackingChanges below sees the user's
            ' last keystrokes; the returned step number is replaced on the next line.
            lineNum = EndClientEdit()
            'Save Practice Specific Controls
            lineNum = 2
            ' Practice-specific controls save themselves before change detection, independent of
            ' the units of work checked below.
            If IsNothing(PracticeSpecificControls) = False Then
                PracticeSpecificControls.Save()
            End If

            '2. Check and save UOW for changes
            lineNum = 3

            Dim clientHistoryChanges As Boolean = False
            Dim clientDetailsChanges As Boolean = False
            Dim consultationChanges As Boolean = False

            Dim clientHistoryVer = presenter.ClientHistoryVisibility

            Dim savePerformedContacts As Boolean = False

            'check if clientDetails suggest the client details need to be saved 
            If (hiLookup.HasUnverifiedHealthIdentifier) Then
                'Yes - there has been 
                clientDetailsChanges = True
            End If

            ' Client details count as changed if the lookup holds an unverified identifier or the
            ' client reports that the verified identifier needs applying, even when the details
            ' unit of work tracks nothing.
            If Client.HealthIdentifierUpdateRequired(hiLookup.VerifiedHealthIdentifier) Then
                clientDetailsChanges = True
            End If

            'Then check on the UOWClientDetails tracking changes 
            If presenter.ClientDetailsUOW.TrackingChanges = True Then
                clientDetailsChanges = True
            End If

            ' Consultation changes are only considered once a consultation has been loaded and its
            ' unit of work exists.
            If consultationLoaded Then
                If IsNothing(presenter.ConsultationsUOW) = False Then
                    If presenter.ConsultationsUOW.TrackingChanges = True Then
                        consultationChanges = True
                    End If
                End If
            End If

            'You can get a new wait dialog showing on top of the save message dialog - close all wait dialogues
            MainForm.HideNewWaitDialog()

            ' Contact changes live in their own unit of work and are detected separately from
            ' client details.
            If IsNothing(presenter.ContactsUOW) = False Then
                If presenter.ContactsUOW.TrackingChanges = True Then
                    savePerformedContacts = True
                End If
            End If

            ' With no detected change the method returns True without prompts, lock checks or the
            ' saving wait dialog.
            If clientDetailsChanges = False And clientHistoryChanges = False And consultationChanges = False And savePerformedContacts = False Then
                'No changes - return TRUE and exit sub
                SaveClient = True
                Exit Function
            End If
            'ensure at least ONE change detected 

            '2. Check the Client Record is unlocked - double checks unlock after close in save client record
            Dim SaveOK As Boolean = True

            ' With PromptUser False both questions are skipped and every detected change is saved
            ' as is.
            If PromptUser Then

                If clientDetailsChanges Then
                    ' There are changes to save
                    ' 1 Save Client Record
                    MainForm.HideNewWaitDialog()

                    ' Yes falls through with SaveOK still True; Cancel aborts with False before
                    ' anything is written; No discards edits.
                    Select Case XtraMessageBox.Show("Client Details have changed.  Save Changes?", "Client Details changed", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        Case Windows.Forms.DialogResult.Yes
                            'Save Data
                        Case Windows.Forms.DialogResult.Cancel
                            SaveOK = False
                            SaveClient = False
                            Exit Function
                        Case Windows.Forms.DialogResult.No
                            'Nothing saved and don't then save docs/appointments
                            SaveOK = False
                            ' No reloads changed objects in all three units of work so they match
                            ' stored values; LoadHealthIdentifier then refreshes the identifier
                            ' editor, which is not bound to those units of work.
                            presenter.ClientDetailsUOW.ReloadChangedObjects()
                            If IsNothing(presenter.ConsultationsUOW) = False Then
                                presenter.ConsultationsUOW.ReloadChangedObjects()
                            End If
                            presenter.ContactsUOW.ReloadChangedObjects()
                            'Need to force a refresh of any edit controls which do not share a binding source with the UOW's ClientDetails/ConsultationDetails Screen

                            LoadHealthIdentifier()
                    End Select
                End If
            End If

            ' Validation runs only when details will be saved and the user did not answer No; a
            ' failure returns False before any section is written.
            If clientDetailsChanges And SaveOK Then
                If ValidateClient(False) = False Then
                    SaveClient = False
                    Exit Function
                End If
            End If

            If PromptUser Then
                If consultationChanges Then
                    ' There are changes to save
                    Select Case XtraMessageBox.Show("Consultation Details have changed.  Save Changes?", "Consultation Details changed", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        Case Windows.Forms.DialogResult.Yes
                            'Save Data
                        Case Windows.Forms.DialogResult.Cancel
                            SaveClient = False
                            Exit Function
                        Case Windows.Forms.DialogResult.No
                            'Need to force a refresh of any edit controls which do not share a binding source with the UOW's ClientDetails/ConsultationDetails Screen
                            presenter.ConsultationsUOW.ReloadChangedObjects()

                    End Select
                End If
            End If

            ' The lock check is skipped entirely when the application's ComputerSyncs setting is
            ' on.
            If Not My.Application.MPS.ComputerSyncs Then
                ' Taking over a lock needs two OK answers, and the second dialog defaults to
                ' Cancel; after both, the lock moves to this user and the previous holder gets a
                ' popup, while either Cancel returns False with nothing saved.
                If IsClientLocked(Me.ClientGUID) Then
                    'get user details for lock
                    If XtraMessageBox.Show(String.Format("{0} is currently locked by the following user{1}User: {2}{1}Date/Time Locked: {3}{1}{1}If you continue, the Client lock will be transfered to your login and the other user may not be able to save subsequent changes{1}Click OK to attempt to save your changes, Cancel to abort",
                                                  Me.LockedClientName, ControlChars.CrLf, Me.LockedByUsername, Me.LockedAtDateTime), "Client record locked",
                                                  MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then

                        If XtraMessageBox.Show(String.Format("Please confirm that you wish to proceed by clicking OK.{0}This will invalidate any unsaved changes to this record on {1}'s computer", ControlChars.CrLf, Me.LockedByUsername), "FINAL CONFIRMATION",
                                                        MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                            'Reset the lock to current user 
                            SetClientRecordLock(Me.ClientGUID, ClientRecordLock.Lock)
                            MainForm.SendPopup(LockedByUserID, LockedByUserID, String.Format("Warning - {0}: {1} has opened the Client Record for {2}", Now.ToString, My.Application.CurrentUser.UserFirstLastName, Me.LockedClientName))
                        Else
                            'User Cancelled on final confirmation - exit 
                            SaveClient = False
                            Exit Function
                        End If
                    Else
                        'User clicked cancel on first confirmation 
                        SaveClient = False
                        Exit Function

                    End If
                End If
            End If

            ' Historical identifiers are added before the verified one is applied; the callback
            ' passed to HealthIdentifierUpdate clears the lookup's identifier state.
            If clientDetailsChanges Then

                If hiLookup.HistoricalHealthIdentifiers IsNot Nothing Then
                    Client.AddHistoricalHealthIdentifiers(presenter.ClientDetailsUOW, hiLookup.HistoricalHealthIdentifiers)
                End If

                Client.HealthIdentifierUpdate(presenter.ClientDetailsUOW, hiLookup.VerifiedHealthIdentifier, True, Sub() hiLookup.ClearHealthIdentifier())

            End If

            ' The wait dialog shown here is always hidden by the Finally block, including when a
            ' save throws.
            MainForm.ShowNewWaitDialog("Saving Client Data...")

            ' Each section is saved only when its flag is set; a skipped section records -2 so the
            ' error summary can report it as not required rather than failed.
            If consultationChanges Then
                consSaveResult = presenter.SaveConsultation()
            Else
                consSaveResult = -2
            End If

            'these save to different uows so can all be done 
            If savePerformedContacts Then
                ' Contacts, consultation and client details use separate units of work, so one
                ' section's save does not commit another's changes.
                conSaveResult = presenter.SaveContacts()
            Else
                conSaveResult = -2
            End If

            If clientDetailsChanges Then
                clientSaveResult = presenter.SaveClient()
            Else
                clientSaveResult = -2
            End If

            ' These follow-up steps run only when all section saves returned without throwing.
            UpdateFutureReminders()
            UpdateTaskCount()
            RaiseEvent ClientSaveSuccessful()

            SyncClients()

            SaveClient = True

        Catch ex As System.ObjectDisposedException
            'This shouldn't happen - however this exception is thrown because the original object (uowclientdetails has already been disposed)
            'occassionally the form will close at the point of saving and this exception will be thrown - eg associate bind error
            'handle error so that the application can shut down 
            SaveClient = True
        Catch ex As Exception
            ' Builds a per-section outcome list. For example, if SaveClient throws after
            ' SaveConsultation returned 0 and contacts were skipped, the list reads Client Details
            ' failed (-1), Consultation saved (0) and Documents/Emails not required (-2).
            Dim saveSummary = ""
            If clientSaveResult = 0 Then
                saveSummary += "Client Details section saved" & ControlChars.CrLf
            ElseIf clientSaveResult = -2 Then
                saveSummary += "Client Details section save not required" & ControlChars.CrLf
            Else
                saveSummary += "Client Details section save failed" & ControlChars.CrLf
            End If
            If consSaveResult = 0 Then
                saveSummary += "Consultation section saved" & ControlChars.CrLf
            ElseIf consSaveResult = -2 Then
                saveSummary += "Consultation section save not required" & ControlChars.CrLf
            Else
                saveSummary += "Consultation section save failed" & ControlChars.CrLf
            End If
            If histSaveResult = 0 Then
                saveSummary += "Client History section saved" & ControlChars.CrLf
            ElseIf histSaveResult = -2 Then
                saveSummary += "Client History section save not required" & ControlChars.CrLf
            Else
                saveSummary += "Client History section  save failed" & ControlChars.CrLf
            End If
            ' The Documents/Emails line reports the contacts save result.
            If conSaveResult = 0 Then
                saveSummary += "Documents/Emails section saved" & ControlChars.CrLf
            ElseIf conSaveResult = -2 Then
                saveSummary += "Documents/Emails section save not required" & ControlChars.CrLf
            Else
                saveSummary += "Documents/Emails section save failed" & ControlChars.CrLf
            End If

            MainForm.HideNewWaitDialog()

            ' The dialog shows the exception message, the last step marker, the stack trace and
            ' the section summary.
            XtraMessageBox.Show(String.Format("Error occured saving Client Details{0}{0}Message details:{0}{1}{0}{2}{0}{3}{0}{4}", ControlChars.CrLf, ex.Message, lineNum,
                                              ex.StackTrace, saveSummary), My.Resources.ApplicationName & "Error",
                                               MessageBoxButtons.OK, MessageBoxIcon.Error)
            SaveClient = False

        Finally
            ' Finally also runs on each early Exit Function, so the wait dialog, status bar
            ' caption and cursor are reset on every exit path.
            MainForm.HideNewWaitDialog()
            MainForm.statBarLeft.Caption = My.Resources.StatusBarReadyCaption

            Cursor = Cursors.Default

        End Try

    End Function

    Public Sub SaveSpellingMode()

        ' Stores the current check-as-you-type flag under the spell-checker registry location;
        ' SetCheckAsYouType changes the flag but does not persist it.
        My.Computer.Registry.SetValue(ClientView.SpellCheckerOptionsRegLocation, "CheckAsYouType", _checkAsYouType)

    End Sub

    ''' <summary>
    ''' Keeps the flag in _checkAsYouType for SaveSpellingMode and switches the spell checker
    ''' between as-you-type and on-demand checking.
    ''' </summary>
    Public Sub SetCheckAsYouType(ByVal CheckAsYouType As Boolean)

        _checkAsYouType = CheckAsYouType
        If _checkAsYouType = True Then
            SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.AsYouType
        Else
            SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.OnDemand
        End If

    End Sub

    ''' <summary>
    ''' Runs only when reminder preferences changed; the flag is cleared only when UpdateReminders
    ''' returns text, so an empty result leaves it set and the next save calls UpdateReminders
    ''' again.
    ''' </summary>
    Private Sub UpdateFutureReminders()
        If RemindersHaveChanged = True Then
            Dim strResult As String = presenter.UpdateReminders
            If strResult.Length > 0 Then
                'Reminders were only updated if future appointments were found 
                'some appointments could not be matched to a reminder method 
                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("Appointments updated with new reminder preferences" & ControlChars.CrLf & ControlChars.CrLf & Me.ClientFullName() & ControlChars.CrLf & strResult, "Appointments Updated", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Each open MDI child named AppointmentBookView triggers a manual appointment
                ' refresh so the book shows the new reminder settings.
                For Each childWindow As Form In CType(My.Application.OpenForms("MainForm"), MainForm).MdiChildren
                    If childWindow.Name = "AppointmentBookView" Then
                        MainForm.ApptBook.ManualUpdateAppointments(False)
                    End If
                Next
                RemindersHaveChanged = False
            End If
        End If

    End Sub

    Private Sub SyncClients()
        ' Asks the main form to sync the ClientInfo scope group once the save has completed.
        CType(My.Application.OpenForms("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.ClientInfo)
    End Sub

    ''' <summary>
    ''' Posts the active editor of each grid, then ends edits through the grid navigators and
    ''' binding sources. lineNum is set before each step, so the Catch block can name the section
    ''' whose pending edit failed. The exception is shown, reported in the background and not
    ''' rethrown, so the caller always gets a step number back; it is 121 after full success.
    ''' </summary>
    Private Function EndClientEdit() As Integer
        Dim lineNum As Integer = 99

        Try
            gvEmail.PostEditor()
            lineNum = 100
            gvPhone.PostEditor()
            lineNum = 101
            gvAddress.PostEditor()
            lineNum = 102
            gvReferral2.PostEditor()
            lineNum = 103
            gvClientMedicalConditions.PostEditor()
            lineNum = 104
            gvMedication.PostEditor()
            lineNum = 105
            gvClientSupplements.PostEditor()

            lineNum = 106
            gvTasks.PostEditor()
            lineNum = 106

            grdEmail.EmbeddedNavigator.Buttons.DoClick(grdEmail.EmbeddedNavigator.Buttons.EndEdit)
            lineNum = 107
            grdAddress.EmbeddedNavigator.Buttons.DoClick(grdAddress.EmbeddedNavigator.Buttons.EndEdit)
            lineNum = 108
            grdPhone.EmbeddedNavigator.Buttons.DoClick(grdPhone.EmbeddedNavigator.Buttons.EndEdit)
            lineNum = 109
            grdReferral.EmbeddedNavigator.Buttons.DoClick(grdReferral.EmbeddedNavigator.Buttons.EndEdit)

            lineNum = 110

            ClientBindingSource.EndEdit()
            lineNum = 116

            ConsultationBindingSource.EndEdit()
            lineNum = 117
            ClientHistoryBindingSource1.EndEdit()
            lineNum = 120

            grdTasks.EmbeddedNavigator.Buttons.DoClick(grdTasks.EmbeddedNavigator.Buttons.EndEdit)
            lineNum = 121

            ClientAccess.gvPermitted.PostEditor()
            ClientAccessBindingSource.EndEdit()

        Catch ex As Exception
            'xtramessagebox - user has not completed the below step then tried to close / save 

            Dim msg As String = ""
            ' Maps the last marker reached to a section name; for example, a throw in
            ' gvPhone.PostEditor leaves lineNum at 100 and shows Phone Number. Markers 120 and 121
            ' have no case, so msg stays empty in that message.
            Select Case lineNum
                Case 99
                    msg = "Email Address"
                Case 100
                    msg = "Phone Number"
                Case 101
                    msg = "Address"
                Case 102
                    msg = "Referral"
                Case 103
                    msg = "Client Medical Conditions"
                Case 104
                    msg = "Client Medications"
                Case 105
                    msg = "Client Supplement"
                Case 106
                    msg = "Email Grid"
                Case 107
                    msg = "Address Grid"
                Case 108
                    msg = "Phone Grid"
                Case 109
                    msg = "Referral Grid"
                Case 110
                    msg = "Client"
                Case 116
                    msg = "Consultation"
                Case 117
                    msg = "Client History"


            End Select

            ' After the message, the exception is sent to the background error reporter tagged
            ' with the current user's name.
            XtraMessageBox.Show(String.Format("Error posting {0} data - please check that all fields are completed before saving", msg), "Save data error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'report any other errors to raygun 
            My.Application.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.Application.CurrentUser.UserFirstLastName))

        End Try

        Return lineNum

    End Function

    ''' <summary>
    ''' Returns True only after the user confirms and the presenter deletes the client. Returns
    ''' False for an unsaved or missing client, for a client with financial history, or when the
    ''' user declines.
    ''' </summary>
    Public Function DeleteClient() As Boolean

        If ClientGUID = Nothing Or ClientGUID = Guid.Empty Or IsNothing(Client) Then
            'Record has not been saved to database for some reason 
            Return False
        End If

        'Ensure no financials - otherwise person has to zero the accounts specifically 
        'Return False and move to next record or no more records

        Dim ledgerCol As New XPCollection(Of GeneralLedger)(New UnitOfWork, CriteriaOperator.Parse("Client = ?", ClientGUID))

        ' Each financial check uses its own new UnitOfWork, so these queries do not load objects
        ' into the client's session.
        ledgerCol.Load()

        Dim invItemCol As New XPCollection(Of InvoicesItems)(New UnitOfWork, CriteriaOperator.Parse("InvoiceItemReferencedClientGUID = ?", ClientGUID))

        invItemCol.Load()

        ' Any ledger entry or any invoice item that references the client blocks deletion, even a
        ' single record.
        If ledgerCol.Count > 0 Or invItemCol.Count > 0 Then
            'Financial history present
            XtraMessageBox.Show("Sorry - you cannot delete a Client who has a financial history (Invoices or Payments)", "Unable to delete this Client",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If XtraMessageBox.Show("This action will delete all reference to the Client from your Database including any appointments. THIS CAN NOT BE REVERSED." & ControlChars.NewLine & "Do you wish to continue?",
                               "Confirm Client (" & Client.ClientFirstLastName & ") Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

            'Disable Tracking Changes 
            Client.Session.TrackPropertiesModifications = False

            'Disable Optimistic Locking- slower but no errors when object has been deleted (Uow Object modified...) 
            Client.Session.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Ignore

            'Disable Locking 
            Client.Session.LockingOption = LockingOption.None

            presenter.DeleteClient()
            ' After deletion the binding source is pointed back at xpcClient so the control no
            ' longer binds the deleted object.
            ClientBindingSource.DataSource = xpcClient
            Return True
        Else
            Return False
        End If


    End Function

#End Region

#Region " Properties "

    ''' <summary>
    ''' Lookup setters follow one pattern: bind the collection, display a name property, store the
    ''' GUID property as the value and hide the column header.
    ''' </summary>
    Public WriteOnly Property AddressTypeList() As DevExpress.Xpo.XPCollection(Of AddressType) Implements MPPresenter.IClient.AddressTypeList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of AddressType))

            ddAddressType.DataSource = value
            ddAddressType.DisplayMember = "AddressType_"
            ddAddressType.ValueMember = "AddressTypeGUID"
            ddAddressType.ShowHeader = False

        End Set
    End Property

    ''' <summary>
    ''' Saves the referral, medication, medical-condition, document and contact grid layouts to
    ''' their registry keys.
    ''' </summary>
    Public Sub SaveGridLayout()

        gvReferral2.SaveLayoutToRegistry(regKeyReferrals2)
        gvMedication.SaveLayoutToRegistry(regKeyMedicationGridLayout)
        gvClientMedicalConditions.SaveLayoutToRegistry(regKeyMedicalConditionGridLayout)
        gvDocuments.SaveLayoutToRegistry(regKeyDocumentGridLayout)
        gvContacts.SaveLayoutToRegistry(regKeyContactGridLayout)


    End Sub

    ''' <summary>
    ''' The collection is kept in _healthFundList so the getter returns the same instance that was
    ''' bound to the editor.
    ''' </summary>
    Public Property HealthFundList() As DevExpress.Xpo.XPCollection(Of HealthFund) Implements MPPresenter.IClient.HealthFundList
        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of HealthFund))

            _healthFundList = Value

            With HealthFundIDLookUpEdit.Properties
                .DataSource = Value
                .DisplayMember = "HealthFund_"
                .ValueMember = "HealthFundGUID"
                .ShowHeader = False
            End With
        End Set

        Get
            Return _healthFundList

        End Get
    End Property

    ''' <summary>
    ''' Display and value members come from the generated field property names, so they follow
    ''' renames of those properties.
    ''' </summary>
    Public Property MaritalStatusList() As DevExpress.Xpo.XPCollection(Of MaritalStatus) Implements MPPresenter.IClient.MaritalStatusList

        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of MaritalStatus))
            _maritalStatusList = Value

            With ddMaritalStatus.Properties
                .DataSource = _maritalStatusList
                .DisplayMember = MaritalStatus.Fields.MaritalStatus_.PropertyName
                .ValueMember = MaritalStatus.Fields.MaritalStatusGUID.PropertyName
                .ShowHeader = False
            End With
        End Set

        Get
            Return _maritalStatusList
        End Get

    End Property

    Public Property EthnicityList() As DevExpress.Xpo.XPCollection(Of Ethnicity) Implements MPPresenter.IClient.EthnicityList

        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Ethnicity))
            _ethnicityList = value

            With EthnicityLookUpEdit.Properties
                .DataSource = _ethnicityList
                .DisplayMember = Ethnicity.Fields.Ethnicity_.PropertyName
                .ValueMember = Ethnicity.Fields.EthnicityGUID.PropertyName
                .ShowHeader = False
            End With

        End Set

        Get
            Return _ethnicityList
        End Get

    End Property


    Public Property PaymentTypeList() As DevExpress.Xpo.XPCollection(Of PaymentTypes) Implements MPPresenter.IClient.PaymentTypeList

        Set(ByVal value As DevExpress.Xpo.XPCollection(Of PaymentTypes))

            _paymentTypeList = value
            With PaymentTypeIDLookUpEdit.Properties
                .DataSource = value
                .DisplayMember = PaymentTypes.Fields.PaymentType.PropertyName
                .ValueMember = PaymentTypes.Fields.PaymentTypeGUID.PropertyName
                .ShowHeader = False
            End With

        End Set

        Get
            Return _paymentTypeList
        End Get

    End Property


    Public WriteOnly Property PhoneTypeList() As DevExpress.Xpo.XPCollection(Of PhoneType) Implements MPPresenter.IClient.PhoneTypeList

        Set(ByVal value As DevExpress.Xpo.XPCollection(Of PhoneType))

            With ddPhoneType
                .DataSource = value
                .DisplayMember = "PhoneType_"
                .ValueMember = PhoneType.Fields.PhoneTypeGUID.PropertyName
                .ShowHeader = False
            End With

        End Set


    End Property

    ''' <summary>
    ''' Postcode rows display their suburb while storing the PostcodeGUID as the value.
    ''' </summary>
    Public Property PostcodeList() As DevExpress.Xpo.XPCollection(Of Postcode) Implements MPPresenter.IClient.PostcodeList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Postcode))

            _postcodeList = value

            With ddPostcode
                .DataSource = _postcodeList
                .DisplayMember = "Suburb"
                .ValueMember = "PostcodeGUID"
                .ShowHeader = False
            End With


        End Set

        Get
            Return _postcodeList
        End Get

    End Property

    ''' <summary>
    ''' The getter returns the application-wide practitioner list rather than the value last set.
    ''' The setter binds the given collection to the last-updated, created-by and user-list editors,
    ''' then rebuilds the practitioner combo.
    ''' </summary>
    Public Property PractitionerList() As DevExpress.Xpo.XPCollection(Of Users) Implements MPPresenter.IClientAccess.PractitionerList
        Get
            Return My.MyApplication.PractitionerList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Users))
            With ClientLastUpdatedByLookUpEdit.Properties
                .DataSource = value
                .DisplayMember = Users.Fields.UserFirstLastName.PropertyName
                .ValueMember = Users.Fields.UserID.PropertyName
                .ShowHeader = False
            End With

            With ClientCreatedByLookUpEdit.Properties
                .DataSource = value
                .DisplayMember = Users.Fields.UserFirstLastName.PropertyName
                .ValueMember = Users.Fields.UserID.PropertyName
                .ShowHeader = False
            End With

            With ddUserList
                .DataSource = value
                .DisplayMember = "UserFirstLastName"
                .ValueMember = "UserID"
                .ShowHeader = False
            End With

            If IsNothing(value) = False Then
                RefreshPractitionersComboList(value)
            Else
                RefreshPractitionersComboList(Nothing)
            End If


        End Set
    End Property


    ''' <summary>
    ''' Clears and rebinds the data source, then sorts and displays referrers in last-first or
    ''' first-last order based on ClientNameLastFirst. Sorting.Add appends to the collection's
    ''' existing sort list, so repeated sets add further sort properties.
    ''' </summary>
    Public WriteOnly Property ReferrerList() As DevExpress.Xpo.XPCollection(Of Referrers) Implements MPPresenter.IClient.ReferrerList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Referrers))

            With ReferrerID1LookupEdit
                .DataSource = Nothing
                .DataSource = value


                If My.Application.MPS.ClientNameLastFirst Then
                    value.Sorting.Add(New DevExpress.Xpo.SortProperty(Referrers.Fields.ReferrerLastFirstName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                    .DisplayMember = Referrers.Fields.ReferrerLastFirstName.PropertyName
                    ' Only the column matching the chosen name order is visible, so the dropdown
                    ' shows one name format.
                    CType(.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(Referrers.Fields.ReferrerFirstLastName.PropertyName).Visible = False
                    CType(.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(Referrers.Fields.ReferrerLastFirstName.PropertyName).Visible = True
                Else
                    value.Sorting.Add(New DevExpress.Xpo.SortProperty(Referrers.Fields.ReferrerFirstLastName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                    .DisplayMember = Referrers.Fields.ReferrerFirstLastName.PropertyName
                    CType(.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(Referrers.Fields.ReferrerFirstLastName.PropertyName).Visible = True
                    CType(.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(Referrers.Fields.ReferrerLastFirstName.PropertyName).Visible = False

                End If

                ' Refreshes the popup view so the new sort order and column visibility take
                ' effect.
                CType(.View, DevExpress.XtraGrid.Views.Grid.GridView).RefreshData()

            End With


        End Set
    End Property




#End Region

End Class
End Namespace
