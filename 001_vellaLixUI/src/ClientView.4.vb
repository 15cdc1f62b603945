' Switches the client shown in this control and guards the switch with a per-row lock held in the
' Client table. LoadClient first has SaveClient settle the current record. Unless computer syncing
' is on, it then releases the current user's lock on the previous client and locks the new one;
' another user's lock set today needs two confirmations first. IsClientLocked must run before
' ClientLockOverride, because it fills the LockedBy fields that the override's messages and popup
' read. After the presenter loads the record, the view filters appointments, resets colouring,
' permissions and format rules. It also holds the validation run before saving.
#Region " Imports "

Imports System.Data.SqlClient
Imports vellaLix.MPPresenter.ClientPermissions
Imports DevExpress.XtraEditors
Imports vellaLix.ClientViewHelper
Imports vellaLix.ClientManagementModule.ClientManagementView

#End Region

Namespace vellaLix.UI

Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IClient, MPPresenter.IClientAccess

#Region " IClient Members "

    ''' <summary>
    ''' CInt of these values is what goes into the Locked column: Unlock writes 0 and Lock writes 1,
    ''' and the lock queries treat 0 as unlocked.
    ''' </summary>
    Enum ClientRecordLock
        Unlock
        Lock
    End Enum

    ''' <summary>
    ''' Returns False when the switch is refused: SaveClient fails, the lock override is cancelled
    ''' or the presenter leaves Client empty. Returns True on success or when the control is being
    ''' disposed. Finally hides the wait dialog on every exit, including early returns made before
    ''' it was shown.
    ''' </summary>
    Public Function LoadClient(MyClientID As Guid) As Boolean Implements MPPresenter.IClient.LoadClient
        Try
            Try
                '  Don't try to change record unless prev record is successfully saved (or discarded)
                If Not SaveClient(False, True) Then
                    Return False
                End If
            Catch ex As ObjectDisposedException
                ' Thrown when on form exit - can be ignored
            Catch ex As Exception
                ' Other errors are reported but do not stop the load; flow goes on to the locking
                ' step.
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error loading Client Details - 1", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                '  Need to update record locking
                '  This should be called before empty record check, otherwise it prevents unlocking previous record when
                '  trying to open empty record.
                If Not (My.MyApplication.MPS.ComputerSyncs) Then
                    ' Client and ClientGUID still refer to the previous record here, because they
                    ' are only replaced further down.
                    If Not IsNothing(Client) Then
                        If IsClientLockedByMe(ClientGUID) Then
                            'This Client is currently locked by me.
                            SetClientRecordLock(ClientGUID, ClientRecordLock.Unlock) '   Unlock it
                        End If
                    End If

                    ' True only when a different user holds a non-zero lock; as a side effect it
                    ' fills LockedByUsername, LockedAtDateTime, LockedClientName and
                    ' LockedByUserID.
                    If IsClientLocked(MyClientID) Then
                        ' Locks dated before today are taken over without a prompt. For example, a
                        ' lock set yesterday at 17:00 falls straight through to the Lock call,
                        ' while one set today at 08:00 triggers the two-step confirmation.
                        If LockedAtDateTime.Date >= Today.Date Then
                            'Today's record appointment is locked, warn the previous saving of current record will be discarded
                            If Not ClientLockOverride(MyClientID) Then
                                ' When the user cancels, the previous client's lock has already
                                ' been released above and the new client has not been locked.
                                Return False
                            End If
                        End If
                    End If
                    ' After a confirmed override, ClientLockOverride has already written this same
                    ' lock, so the row is written a second time with the current user and time.
                    SetClientRecordLock(MyClientID, ClientRecordLock.Lock)
                End If
            Catch ex As ObjectDisposedException
                ' Thrown when on form exit - can be ignored
            End Try

            '  Load the new record
            MainForm.ShowNewWaitDialog("Loading Client Details...")

            ' Clearing Client before the presenter call lets the Nothing check below tell whether
            ' this load produced a client.
            Client = Nothing
            ClientGUID = MyClientID

            Try
                Presenter.LoadClient(ClientGUID)
                If Client Is Nothing Then
                    Return False
                Else
                    ' A new access presenter is built for each successfully loaded client.
                    presenterClientAccess = New MPPresenter.ClientAccessPresenter(Me, False)
                End If
            Catch ex As ObjectDisposedException
                ' Disposal during the presenter load counts as success.
                Return True
            Catch ex As Exception
                ' After this message the method carries on. If Client is still Nothing, reading
                ' Client.Deceased below throws, and the outer handler reports it and returns
                ' False.
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error loading Client Details - 2", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            '  Load up the Appointments for this Client
            If (Presenter.ConsultationVisibility = ClientConsultationVisibility.OnlyOwnConsultation) Or (Presenter.ConsultationVisibility = ClientConsultationVisibility.Unspecified) Then
                Dim filterString As String = "PractitionerID = " & CurrentUserID
                ' The binding source's list must be an XPCollection of Appointments; any other
                ' type makes the cast throw into the outer handler.
                CType(AppointmentsBindingSource.List, DevExpress.Xpo.XPCollection(Of Data.Appointments)).Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(filterString)

            End If

            UpdateTaskCount()

            ' Load the current user's layout - they will all see each clients' own layout
            LoadClientLayoutBasedOnPermissions()
            ' The practitioner dropdown and its second button both follow the presenter's edit
            ' permission for this client.
            ddPractitioner.Enabled = Presenter.CanEditClientPractitioner
            ddPractitioner.Properties.Buttons(1).Enabled = Presenter.CanEditClientPractitioner
            ddPractitioner.Refresh()
            ddGender.Refresh()
            ' CheckInactive runs before CheckCaseClosed. A living podiatry client with the
            ' case-closed box ticked therefore ends up with OrangeRed names, while a deceased
            ' client keeps red because the case-closed step is skipped.
            CheckInactive()

            If Not Client.Deceased Then
                If (My.MyApplication.MPS.PracticeType = Data.Practice.PracticeTypes.PodiatryOther) OrElse
               (My.MyApplication.MPS.PracticeType = Data.Practice.PracticeTypes.PodiatrySA) Then
                    CheckCaseClosed()
                End If
            End If

            RemindersHaveChanged = False

            If My.MyApplication.MPS.ShowClientImages Then
                LoadClientImage()
            Else
                PictureEdit1.Image = My.Resources.anonymous
            End If

            btnMedicareVerify.Image = Nothing
            btnDVAVerify.Image = Nothing
            AppointmentGUID = Nothing
            AppointmentLookUpEdit.EditValue = Nothing
            ' Reset the coloring formatting
            CType(gvAppointmentList.FormatRules.Item(0).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = New DateTime(Today.Year, Today.Month, Today.Day, 0, 0, 0)
            CType(gvAppointmentList.FormatRules.Item(1).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = New DateTime(Today.Year, Today.Month, Today.Day, 0, 0, 0)
            CType(gvAppointmentList.FormatRules.Item(1).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value2 = New DateTime(Today.Year, Today.Month, Today.Day, 23, 59, 59)
            CType(gvAppointmentList.FormatRules.Item(2).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = New DateTime(Today.Year, Today.Month, Today.Day, 23, 59, 59)
            ' AppointmentGUID and the lookup were cleared just above, so LoadAppointment runs with
            ' no appointment selected.
            LoadAppointment()
            SetValidationRule()
            Return True
        Catch ex As ObjectDisposedException
            ' Thrown when on form exit - can be ignored
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error loading Client Details", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Assigning to the function name sets the return value; the Finally block still runs
            ' afterwards.
            LoadClient = False
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Function

    ''' <summary>
    ''' Requires a loaded Client. The history panel is shown only when the client has at least one
    ''' historical identifier; otherwise it is hidden.
    ''' </summary>
    Private Sub LoadHealthIdentifier()

        Dim currentHealthIdentifier As Data.ClientHealthIdentifier = Nothing

        hiLookup.ClientGuid = Client.ClientGUID
        currentHealthIdentifier = Client.CurrentHealthIdentifier()

        If (currentHealthIdentifier IsNot Nothing) Then
            hiLookup.SetHealthIdentifier(currentHealthIdentifier.HealthIdentifier, currentHealthIdentifier.NumberStatus, currentHealthIdentifier.RecordStatus)
        Else
            hiLookup.ClearHealthIdentifier()
        End If
        If Client.HistoricalHealthIdentifiers().Count > 0 Then
            LayoutControlHistoricalHealthIdentifiers.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        Else
            LayoutControlHistoricalHealthIdentifiers.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

    End Sub

    ''' <summary>
    ''' The items are kept in dpConsultationItems and bound to the lookup, which stores ItemGUID and
    ''' shows ItemDescription.
    ''' </summary>
    Public Sub GetConsultationItems() Implements MPPresenter.IClient.GetConsultationItems
        dpConsultationItems = Presenter.GetConsultationItems
        With grdConsultationType.Properties
            .DataSource = dpConsultationItems
            .ValueMember = "ItemGUID"
            .DisplayMember = "ItemDescription"
        End With
    End Sub



    ''' <summary>
    ''' True only when the row's Locked value is non-zero and LockedByUserID equals the current
    ''' user. An empty Guid returns False without a query. Because of the INNER JOIN on Users, a
    ''' LockedByUserID with no matching user returns no row and counts as not locked.
    ''' </summary>
    Friend Function IsClientLockedByMe(ClientGUID As Guid) As Boolean

        Dim EmptyGuid As Guid = Nothing
        If EmptyGuid.Equals(ClientGUID) Then Return False

        ' cmd is a shared field that IsClientLocked and SetClientRecordLock also replace; each
        ' method closes its own connection in Finally.
        cmd = CalteBex.Config.getDBCommand()
        Try
            With cmd
                .CommandText = String.Format("SELECT Client.Locked, Client.LockedByUserID, Client.LockedDateTime, Client.FirstName + ' ' + Client.LastName AS ClientName, Users.UserFirstName + ' ' + Users.UserLastName AS UserName FROM Client  INNER JOIN Users ON Client.LockedByUserID = Users.UserID WHERE ClientGUID = '{0}'", ClientGUID)
                .Connection.Open()
                Dim dr As IDataReader = .ExecuteReader
                If dr.Read Then
                    If dr.IsDBNull(0) Then
                        'No valid records for Client GUID - should not be possible.
                        dr.Close()
                        Return False
                    Else
                        If CInt(dr.Item(0)) = 0 OrElse CInt(dr.Item(1)) <> My.MyApplication.CurrentUser.UserID Then
                            'No Record Lock or Another User has record lock
                            dr.Close()
                            Return False
                        End If
                        '   UserID matches current user
                        dr.Close()
                        Return True
                    End If
                Else
                    'Client record could be deleted after last waiting timeout happen
                    Return False
                End If
            End With
        Finally
            cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same query as IsClientLockedByMe, with the user test reversed: True only when another user
    ''' holds a non-zero lock.
    ''' </summary>
    Private Function IsClientLocked(MyClientID As Guid) As Boolean

        Dim EmptyGuid As Guid = Nothing
        If EmptyGuid.Equals(MyClientID) Then Return False
        ' The four LockedBy fields are reset first, so a False result never leaves details from an
        ' earlier check; LockedByUserID uses -1 for "none".
        LockedByUsername = ""
        LockedAtDateTime = Nothing
        LockedClientName = ""
        LockedByUserID = -1
        cmd = CalteBex.Config.getDBCommand()
        Try
            With cmd

                .CommandText = String.Format("SELECT Client.Locked, Client.LockedByUserID, Client.LockedDateTime, Client.FirstName + ' ' + Client.LastName AS ClientName, Users.UserFirstName + ' ' + Users.UserLastName AS UserName FROM Client  INNER JOIN Users ON Client.LockedByUserID = Users.UserID WHERE ClientGUID = '{0}'", MyClientID)
                .Connection.Open()
                Dim dr As IDataReader = .ExecuteReader
                If dr.Read Then
                    If dr.IsDBNull(0) Then
                        'No valid records for Client GUID - should not be possible.
                        dr.Close()
                        Return False
                    Else
                        If CInt(dr.Item(0)) = 0 OrElse CInt(dr.Item(1)) = My.MyApplication.CurrentUser.UserID Then
                            'No Record Lock or Current User has record lock
                            dr.Close()
                            Return False
                        End If
                        '   Another User has record lock
                        LockedByUsername = CStr(dr.Item(4))
                        LockedAtDateTime = CDate(dr.Item(2))
                        LockedClientName = CStr(dr.Item(3))
                        LockedByUserID = CInt(dr.Item(1))
                        Return True
                    End If
                Else
                    'Client record could be deleted after last waiting timeout happen
                    Return False
                End If
            End With
        Finally
            cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Relies on the LockedBy fields filled by IsClientLocked. Both dialogs default to Cancel, and
    ''' the lock is taken only after two OKs. The former holder is then notified, with
    ''' LockedByUserID passed as both popup arguments.
    ''' </summary>
    Private Function ClientLockOverride(MyClientID As Guid) As Boolean
        Dim msg As String = Nothing
        msg = String.Format("{0} is currently locked by the following user{1}User: {2}{1}Date/Time Locked: {3}", LockedClientName, vbNewLine, LockedByUsername, LockedAtDateTime)
        If (XtraMessageBox.Show(String.Format("{0}{1}{1}If you proceed, {2} will be unable to save any unsaved changes to this record.{1}Click OK to proceed or Cancel to stop the loading of this record", msg, vbNewLine, LockedByUsername), "Client record locked", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)) = DialogResult.OK Then
            If (XtraMessageBox.Show(String.Format("Please confirm that you wish to proceed by clicking OK.{0}This will invalidate any unsaved changes to this record on {1}'s computer", vbNewLine, LockedByUsername), "FINAL CONFIRMATION", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)) = DialogResult.OK Then
                SetClientRecordLock(MyClientID, ClientRecordLock.Lock)

                '   SEND POPUP TO ALERT FORMER USER THAT RECORD HAS BEEN OPENED BY ANOTHER USER (and saving of record will be rejected)
                Dim Msg1 As String = String.Format("Warning - {0}: {1} has opened the Client Record for {2}", Now.ToString, My.MyApplication.CurrentUser.UserFirstLastName, LockedClientName)
                MainForm.SendPopup(LockedByUserID, LockedByUserID, Msg1)

                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' A single UPDATE writes all three lock columns. Unlocking also stamps the current user and
    ''' time, so LockedByUserID shows who last wrote the row, not only who holds the lock. An empty
    ''' Guid makes this a no-op.
    ''' </summary>
    Friend Sub SetClientRecordLock(myClientID As Guid, LockOrUnlock As ClientRecordLock)
        Dim EmptyGuid As Guid = Nothing
        If Not EmptyGuid.Equals(myClientID) Then
            cmd = CalteBex.Config.getDBCommand()
            With cmd
                Try
                    If .Connection.State <> ConnectionState.Open Then
                        .Connection.Open()
                    End If
                    ' The yyyyMMdd HH:mm:ss form is read the same way by SQL Server whatever its
                    ' language settings.
                    .CommandText = String.Format("UPDATE Client SET Locked = {0}, LockedByUserID = {1}, LockedDateTime = '{2}' WHERE ClientGUID = '{3}'", CInt(LockOrUnlock), My.MyApplication.CurrentUser.UserID, Format(DateTime.Now, "yyyyMMdd HH:mm:ss"), myClientID)
                    .ExecuteNonQuery()
                Catch ex As Exception
                    ' Failures are shown rather than thrown, so callers such as LoadClient carry
                    ' on as though the lock was written.
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "SetClientRecordLock")
                Finally
                    .Connection.Close()
                End Try
            End With
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the control and clears the appointment choice, showing the placeholder text
    ''' instead. The Appointments tab stays enabled, while every consultation tab page is disabled.
    ''' </summary>
    Private Sub DisableConsulationTabControl()
        If Me.Enabled = False Then
            Me.Enabled = True
        End If
        AppointmentLookUpEdit.Properties.NullText = "<No Appointment Selected>"

        AppointmentLookUpEdit.EditValue = Nothing
        tbpAppointments.Enabled = True
        For i As Integer = 0 To grpConsultationLayout.TabPages.Count - 1

            grpConsultationLayout.TabPages(i).Enabled = False
        Next

    End Sub

    ''' <summary>
    ''' Deceased clients get red name fields. Otherwise the colours are reset to Nothing, which lets
    ''' the controls fall back to their default appearance; this also undoes colouring left by the
    ''' previous client.
    ''' </summary>
    Private Sub CheckInactive()
        If DeceasedCheckEdit.Checked Then
            'Set background colour for name fields (across layout)
            FirstNameTextEdit.BackColor = Color.Red
            FirstNameTextEdit.ForeColor = Color.White
            LastNameTextEdit.BackColor = Color.Red
            LastNameTextEdit.ForeColor = Color.White
            ClientTitleGUIDLookUpEdit.BackColor = Color.Red
            ClientTitleGUIDLookUpEdit.ForeColor = Color.White
        Else
            FirstNameTextEdit.BackColor = Nothing
            LastNameTextEdit.BackColor = Nothing
            FirstNameTextEdit.ForeColor = Nothing
            LastNameTextEdit.ForeColor = Nothing
            ClientLayout.BackColor = Nothing
            ClientTitleGUIDLookUpEdit.BackColor = Nothing
            ClientTitleGUIDLookUpEdit.ForeColor = Nothing
        End If

    End Sub
    Private Sub CheckCaseClosed()

        ' The layout must contain a control with this name. If it does not, MyCheckEdit is Nothing
        ' and reading Checked throws into LoadClient's outer handler.
        Dim MyCheckEdit = CType(ClientLayout.Controls("ClientCustomCheck1CheckEdit"), CheckEdit)

        If MyCheckEdit.Checked Then
            'Set background colour for name fields (across layout)
            FirstNameTextEdit.BackColor = Color.OrangeRed
            FirstNameTextEdit.ForeColor = Color.White
            LastNameTextEdit.BackColor = Color.OrangeRed
            LastNameTextEdit.ForeColor = Color.White
            ClientTitleGUIDLookUpEdit.BackColor = Color.OrangeRed
            ClientTitleGUIDLookUpEdit.ForeColor = Color.White
        Else
            FirstNameTextEdit.BackColor = Nothing
            LastNameTextEdit.BackColor = Nothing
            FirstNameTextEdit.ForeColor = Nothing
            LastNameTextEdit.ForeColor = Nothing
            ClientLayout.BackColor = Nothing
            ClientTitleGUIDLookUpEdit.BackColor = Nothing
            ClientTitleGUIDLookUpEdit.ForeColor = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Every check still runs after the first failure, so all offending fields get marked, and
    ''' isSilent suppresses the message boxes. An unverified health identifier always fails in
    ''' silent mode. In interactive mode it fails only if the user declines to discard it; once
    ''' discarded, the earlier results decide.
    ''' </summary>
    Public Function ValidateClient(Optional isSilent As Boolean = True) As Boolean Implements MPPresenter.IClient.ValidateClient
        Dim ValidateClientSaveRtn As Boolean = True

        '=== Start Required Field validation ====
        If Not DxValidationProvider1.Validate Then
            If Not isSilent Then
                XtraMessageBox.Show("Please correct Name and/or Date of Birth.", "New Client", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ValidateClientSaveRtn = False
        End If
        '=== End Required Field validation ====

        DxErrorProvider1.ClearErrors()

        HIServiceFormHelper.Validate_MedicareNumber(MedicareNoTextEdit, DxErrorProvider1, True)

        HIServiceFormHelper.Validate_MedicareReferenceNumber(MedicareReferenceNumberList, DxErrorProvider1, True)
        HIServiceFormHelper.Validate_DvaCardNumber(DVANumberTextEdit, DxErrorProvider1, True)

        If DxErrorProvider1.HasErrors Then
            ' Only the error text of the first control with an error is shown.
            If Not isSilent Then XtraMessageBox.Show("Please correct all errors before attempting to save the record." & vbNewLine & DxErrorProvider1.GetError(DxErrorProvider1.GetControlsWithError()(0)), "Errors displayed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ValidateClientSaveRtn = False
        End If

        If (hiLookup.HasUnverifiedHealthIdentifier()) Then
            If isSilent Then
                Return False
            Else
                If Not hiLookup.PromptDiscardUnverifiedHealthIdentifier() Then
                    Return False
                End If
            End If
        End If

        Return ValidateClientSaveRtn
    End Function

#End Region

#Region " IClientAccess Members "

    ''' <summary>
    ''' Intentionally empty: being refused access triggers no action in this view.
    ''' </summary>
    Public Sub ProcessNotPermitted() Implements MPPresenter.IClientAccess.ProcessNotPermitted
    End Sub

#End Region

End Class

End Namespace
