' Merges two client records: the user picks a client to keep and a client to remove, and each pick
' loads that Client through the shared unit of work and shows it in its own grid. On merge, a
' fixed list of UPDATE templates repoints rows in the listed tables from the removed client's key
' to the kept one over a raw database command. The removed client's history rows are then deleted,
' empty fields on the kept client are filled from the removed one, and the changes are committed.
' A second phase deletes rows still tied to the removed client and flags it with entry type 6. The
' client lists are then refreshed and the form is closed through the view.
Imports MPPresenter
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports vellaLix.Data


Namespace vellaLix.UI
Public Class ClientMerger
    Private _strUpdate As String
    ''' <summary>
    ''' Set only by the remove dropdown handler, so it stays Guid.Empty until a client is picked
    ''' there; the merge checks rely on that.
    ''' </summary>
    Private _clientGUIDToRemove As Guid
    ''' <summary>
    ''' Also set by the keep dropdown handler, but the merge reads the dropdown again, so the
    ''' current selection wins.
    ''' </summary>
    Private _clientGUIDToKeep As Guid
    Private _view As IClientMerger
    ''' <summary>
    ''' Filled in Load with the templates below. The merge runs them in the order they were added.
    ''' </summary>
    Private _commands As New ArrayList
    Private _vwClient As ICollection(Of UserVisibleClientList)
    ''' <summary>
    ''' The merge edits these objects and commits them, so they must come from the same UOW that
    ''' commits.
    ''' </summary>
    Private _clientDetailToKeep As Client
    Private _clientDetailToRemove As Client
    ''' <summary>
    ''' A one-item list, so the grid can bind a single Client as its rows.
    ''' </summary>
    Private _listRecordToKeep As New List(Of Client)
    Private _listRecordToRemove As New List(Of Client)

    ''' <summary>
    ''' In each template, {0} takes the removed client's GUID and {1} the kept one's. For example,
    ''' removing A and keeping B gives UPDATE Email SET ClientGUID = 'B' WHERE ClientGUID = 'A'.
    ''' </summary>
    Private _email As String = "UPDATE Email SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _contacts As String = "UPDATE Contacts SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _phone As String = "UPDATE Phone SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _address As String = "UPDATE Address SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _referral As String = "UPDATE Referral SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _clientMedications As String = "UPDATE ClientMedications SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _clientMedicalConditions As String = "UPDATE ClientMedicalConditions SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _clientSupplements As String = "UPDATE ClientSupplements SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _generalLedger As String = "UPDATE GeneralLedger SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    Private _appointments As String = "UPDATE Appointments SET ClientGUID = '{1}' WHERE ClientGUID = '{0}'"
    ''' <summary>
    ''' Task and MedicareClaimHistory key on a Client column, and InvoicesItems keys on
    ''' InvoiceItemReferencedClientGUID, instead of ClientGUID.
    ''' </summary>
    Private _task As String = "UPDATE Task SET Client = '{1}' WHERE Client = '{0}'"
    Private _thirdPartyInvoices = "UPDATE InvoicesItems SET InvoiceItemReferencedClientGUID = '{1}' WHERE InvoiceItemReferencedClientGUID = '{0}'"
    Private _medicareClaimHistory = "UPDATE MedicareClaimHistory SET MedicareClaimHistory.Client = '{1}' WHERE MedicareClaimHistory.Client = '{0}'"

    ''' <summary>
    ''' Created on first use by the UOW property unless a caller assigns one first.
    ''' </summary>
    Private _uow As UnitOfWork

    Private Sub ClientMerger_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The same list is bound again after a successful merge, so the removed client no longer
        ' appears.
        _vwClient = PermissionsManager.ClientList(False, False, False, False, False) ' Do not include Archived Clients in Merge
        ClientBindingSource.DataSource = _vwClient

        ' Each template runs as its own statement. If one throws, the loop stops, and the tables
        ' earlier in this list stay repointed.
        _commands.Add(_email)
        _commands.Add(_contacts)
        _commands.Add(_phone)
        _commands.Add(_address)
        _commands.Add(_referral)
        _commands.Add(_clientMedications)
        _commands.Add(_clientMedicalConditions)
        _commands.Add(_clientSupplements)
        _commands.Add(_generalLedger)
        _commands.Add(_appointments)
        _commands.Add(_task)
        _commands.Add(_thirdPartyInvoices)
        _commands.Add(_medicareClaimHistory)

    End Sub
    Private Sub ddRecordToKeep_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ddRecordToKeep.EditValueChanged
        ' A cleared dropdown leaves the GUID, the loaded Client and the grid as they were.
        If ddRecordToKeep.EditValue IsNot Nothing Then
            _clientGUIDToKeep = ddRecordToKeep.EditValue
            Try
                ' A new list on each pick, so the grid shows only the current selection.
                _listRecordToKeep = New List(Of Client)
                _clientDetailToKeep = UOW.GetObjectByKey(Of Client)(_clientGUIDToKeep) 'Get updated database record that can be merged with.
                _listRecordToKeep.Add(_clientDetailToKeep)
                ' DataMember is cleared before the list is assigned, so the grid binds the list
                ' itself and not a member of it.
                grdRecordToKeep.DataMember = ""
                grdRecordToKeep.DataSource = _listRecordToKeep
            Catch ex As Exception
                MessageBox.Show(ex.Message, "ddRecordToKeep_EditValueChanged")
            End Try
        End If
    End Sub
    Private Sub ddRecordToRemove_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ddRecordToRemove.EditValueChanged
        ' Mirrors the keep handler. This is the only place the removed GUID and the removed Client
        ' are set.
        If ddRecordToRemove.EditValue IsNot Nothing Then
            _clientGUIDToRemove = ddRecordToRemove.EditValue

            Try
                _listRecordToRemove = New List(Of Client)
                _clientDetailToRemove = UOW.GetObjectByKey(Of Client)(_clientGUIDToRemove) 'Get updated database record that can be merged with.
                _listRecordToRemove.Add(_clientDetailToRemove)
                grdRecordToRemove.DataMember = ""
                grdRecordToRemove.DataSource = _listRecordToRemove
            Catch ex As Exception
                MessageBox.Show(ex.Message, "ddRecordToRemove_EditValueChanged")
            End Try
        End If
    End Sub
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Closing goes through the view passed to the constructor, not through the form itself.
        _view.CloseForm()
    End Sub
    ''' <summary>
    ''' The view is kept so that Cancel and a finished merge can ask it to close this form.
    ''' </summary>
    Sub New(view As IClientMerger)
        InitializeComponent()
        _view = view
    End Sub

    Private Sub btnMerge_Click(sender As System.Object, e As System.EventArgs) Handles btnMerge.Click
        ' The keep GUID is read from the dropdown, while the remove GUID comes from the last pick
        ' in the remove handler.
        _clientGUIDToKeep = ddRecordToKeep.EditValue

        ' The checks run in order: a missing keep client, then a missing remove client, then the
        ' same client chosen twice. Any failure exits before the database is touched.
        If _clientGUIDToKeep = Guid.Empty Then
            XtraMessageBox.Show("Please select a Client record to merge into.", "No Client selected to merge into", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf _clientGUIDToRemove = Guid.Empty Then
            XtraMessageBox.Show("Please select a Client record to merge.", "No Client selected to merge", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf _clientGUIDToKeep = _clientGUIDToRemove Then
            XtraMessageBox.Show("Please select different Clients in both the Client to Keep and Client to Merge fields", "Same Client selected in both fields", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Start updating each table's ClientGUID with the ClientGUI that we are keeping. This is updating the data by merging.

        Dim db As IDbCommand = CalteBex.Config.getDBCommand()
        db.CommandType = System.Data.CommandType.Text

        Try
            ' One connection serves every template. The Finally block closes it whether the loop
            ' completes or fails.
            db.Connection.Open()
            For Each commands As String In _commands
                ' Fills the placeholders positionally: {0} gets the remove GUID and {1} the keep
                ' GUID, matching the templates above.
                db.CommandText = String.Format(commands, _clientGUIDToRemove, _clientGUIDToKeep)
                db.ExecuteNonQuery()
            Next
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error Merging Client", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Exiting here skips the history merge, the field fill and both commits.
            Exit Sub
        Finally
            db.Connection.Close()

        End Try

        ' Runs before the field fill. It calls CommitChanges itself, so its deletions are written
        ' before the kept client's fields change.
        MergeClientHistoryRecords()

        ' Each field below follows one rule: copy from the removed client only when the kept value
        ' is DBNull and the removed value is not. For example, if the kept DOB is DBNull and the
        ' removed DOB is set, the removed DOB is copied; if both are set, the kept one stays.
        If IsDBNull(_clientDetailToKeep.DateOfBirth) AndAlso Not IsDBNull(_clientDetailToRemove.DateOfBirth) Then
            _clientDetailToKeep.DateOfBirth = _clientDetailToRemove.DateOfBirth
        End If

        If IsDBNull(_clientDetailToKeep.OccupationGUID) AndAlso Not IsDBNull(_clientDetailToRemove.OccupationGUID) Then
            _clientDetailToKeep.OccupationGUID = _clientDetailToRemove.OccupationGUID
        End If

        If IsDBNull(_clientDetailToKeep.HealthFundGUID) AndAlso Not IsDBNull(_clientDetailToRemove.HealthFundGUID) Then
            _clientDetailToKeep.HealthFundGUID = _clientDetailToRemove.HealthFundGUID
        End If

        If IsDBNull(_clientDetailToKeep.HealthFundMemberID) AndAlso Not IsDBNull(_clientDetailToRemove.HealthFundMemberID) Then
            _clientDetailToKeep.HealthFundMemberID = _clientDetailToRemove.HealthFundMemberID
        End If

        If IsDBNull(_clientDetailToKeep.MedicareNo) AndAlso Not IsDBNull(_clientDetailToRemove.MedicareNo) Then
            _clientDetailToKeep.MedicareNo = _clientDetailToRemove.MedicareNo
        End If

        If IsDBNull(_clientDetailToKeep.MedicareExpiry) AndAlso Not IsDBNull(_clientDetailToRemove.MedicareExpiry) Then
            _clientDetailToKeep.MedicareExpiry = _clientDetailToRemove.MedicareExpiry
        End If

        If IsDBNull(_clientDetailToKeep.SMS_Reminder) AndAlso Not IsDBNull(_clientDetailToRemove.SMS_Reminder) Then
            _clientDetailToKeep.SMS_Reminder = _clientDetailToRemove.SMS_Reminder
        End If

        If IsDBNull(_clientDetailToKeep.Email_Reminder) AndAlso Not IsDBNull(_clientDetailToRemove.Email_Reminder) Then
            _clientDetailToKeep.Email_Reminder = _clientDetailToRemove.Email_Reminder
        End If

        If IsDBNull(_clientDetailToKeep.Phone_Reminder) AndAlso Not IsDBNull(_clientDetailToRemove.Phone_Reminder) Then
            _clientDetailToKeep.Phone_Reminder = _clientDetailToRemove.Phone_Reminder
        End If

        If IsDBNull(_clientDetailToKeep.ClientTitleGUID) AndAlso Not IsDBNull(_clientDetailToRemove.ClientTitleGUID) Then
            _clientDetailToKeep.ClientTitleGUID = _clientDetailToRemove.ClientTitleGUID
        End If

        If IsDBNull(_clientDetailToKeep.PreferredPaymentTypeGUID) AndAlso Not IsDBNull(_clientDetailToRemove.PreferredPaymentTypeGUID) Then
            _clientDetailToKeep.PreferredPaymentTypeGUID = _clientDetailToRemove.PreferredPaymentTypeGUID
        End If

        If IsDBNull(_clientDetailToKeep.PrivacyFormSigned) AndAlso Not IsDBNull(_clientDetailToRemove.PrivacyFormSigned) Then
            _clientDetailToKeep.PrivacyFormSigned = _clientDetailToRemove.PrivacyFormSigned
        End If

        If IsDBNull(_clientDetailToKeep.BenefitTypeGUID) AndAlso Not IsDBNull(_clientDetailToRemove.BenefitTypeGUID) Then
            _clientDetailToKeep.BenefitTypeGUID = _clientDetailToRemove.BenefitTypeGUID
        End If

        If IsDBNull(_clientDetailToKeep.OccupationDetails) AndAlso Not IsDBNull(_clientDetailToRemove.OccupationDetails) Then
            _clientDetailToKeep.OccupationDetails = _clientDetailToRemove.OccupationDetails
        End If

        If IsDBNull(_clientDetailToKeep.AppointmentQtyOnLoad) AndAlso Not IsDBNull(_clientDetailToRemove.AppointmentQtyOnLoad) Then
            _clientDetailToKeep.AppointmentQtyOnLoad = _clientDetailToRemove.AppointmentQtyOnLoad
        End If

        If IsDBNull(_clientDetailToKeep.Gender) AndAlso Not IsDBNull(_clientDetailToRemove.Gender) Then
            _clientDetailToKeep.Gender = _clientDetailToRemove.Gender
        End If

        If IsDBNull(_clientDetailToKeep.MailingList) AndAlso Not IsDBNull(_clientDetailToRemove.MailingList) Then
            _clientDetailToKeep.MailingList = _clientDetailToRemove.MailingList
        End If

        If IsDBNull(_clientDetailToKeep.ThirdPartyBillableGUID) AndAlso Not IsDBNull(_clientDetailToRemove.ThirdPartyBillableGUID) Then
            _clientDetailToKeep.ThirdPartyBillableGUID = _clientDetailToRemove.ThirdPartyBillableGUID
        End If

        If IsDBNull(_clientDetailToKeep.EthnicityGUID) AndAlso Not IsDBNull(_clientDetailToRemove.EthnicityGUID) Then
            _clientDetailToKeep.EthnicityGUID = _clientDetailToRemove.EthnicityGUID
        End If

        ' If both have notes, the removed notes are appended between marker lines. Kept "A" and
        ' removed "B" give A, CRLF, the start marker, CRLF, B, then the end marker with no newline
        ' before it. If only the removed client has notes, they are copied as they are.
        If Not IsDBNull(_clientDetailToKeep.Notes) Then
            If Not IsDBNull(_clientDetailToRemove.Notes) Then
                _clientDetailToKeep.Notes += vbCrLf
                _clientDetailToKeep.Notes += "******Start notes from merged record******"
                _clientDetailToKeep.Notes += vbCrLf
                _clientDetailToKeep.Notes += _clientDetailToRemove.Notes
                _clientDetailToKeep.Notes += "******End notes from merged record******"
            End If
        Else
            If Not IsDBNull(_clientDetailToRemove.Notes) Then
                _clientDetailToKeep.Notes = _clientDetailToRemove.Notes
            End If
        End If

        ' Writes the filled fields and notes of the kept client.
        UOW.CommitChanges()

        'No Appointment Reminder could have been setup for the Appointments that were just updated
        Try
            _clientDetailToRemove.ClientAccess.Reload() 'This ClientAccess need to be reload AFTER merge has completed
            ' Reminders are deleted first because they are found through Appointments still keyed
            ' to the removed GUID. After the appointments are deleted, that lookup would find
            ' nothing.
            UOW.ExecuteNonQuery(String.Format("DELETE FROM AppointmentReminder WHERE AppointmentGUID IN (SELECT AppointmentGUID FROM Appointments WHERE ClientGUID = '{0}')", _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM Appointments WHERE ClientGUID = '{0}'", _clientDetailToRemove.ClientGUID.ToString))
            ' The placeholders are reversed here: {0} is Guid.Empty and {1} is the removed GUID.
            ' Clients referred by the removed client end up with an empty referrer, not the kept
            ' client.
            UOW.ExecuteNonQuery(String.Format("UPDATE Client SET ReferredByClient = '{0}' WHERE ReferredByClient = '{1}'", Guid.Empty.ToString, _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM Task WHERE Client = '{0}'", _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM Contacts WHERE ClientGuid = '{0}'", _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM ClientHistory WHERE ClientGuid = '{0}'", _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM ClientAccess WHERE ClientGuid = '{0}'", _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM WaitingList WHERE ClientGuid = '{0}'", _clientDetailToRemove.ClientGUID.ToString))
            UOW.ExecuteNonQuery(String.Format("DELETE FROM Referral WHERE ClientGuid = '{0}'", _clientDetailToRemove.ClientGUID.ToString))

            ' The removed client's row is not deleted. It is flagged, and the second CommitChanges
            ' saves the flag.
            _clientDetailToRemove.ClientEntryTypeID = 6 'Merged
            UOW.CommitChanges()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error Deleting Old Client record", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Exiting here leaves the form open with both selections in place, though the first
            ' commit has already been written.
            Exit Sub
        End Try

        _vwClient = PermissionsManager.ClientList(False, False, False, False, False) ' Do not include Archived Clients in Merge Refresh the Clients GUI List so user cannot select this record again.
        ddRecordToKeep.Properties.DataSource = _vwClient
        ddRecordToRemove.Properties.DataSource = _vwClient

        ' Clearing the dropdowns does not reset the GUID fields, because both handlers ignore a
        ' Nothing value.
        ddRecordToRemove.EditValue = Nothing
        ddRecordToKeep.EditValue = Nothing
        _clientDetailToRemove = Nothing
        _clientDetailToKeep = Nothing

        XtraMessageBox.Show("Merge Completed")
        _view.CloseForm()


    End Sub

    ''' <summary>
    ''' Runs only when the removed client has at least one history row. It reads the first history
    ''' row of each client for every persistent property whose name contains "text" or "numeric". It
    ''' then deletes the removed client's history rows and commits.
    ''' </summary>
    Private Sub MergeClientHistoryRecords()
        Dim ClientHistoryCollection As XPCollection = New XPCollection(UOW, GetType(ClientHistory),
                                                                      ClientHistory.Fields.Client.ClientGUID = _clientGUIDToRemove)
        ' Keyed by the dropdown's current value cast to Guid, not by _clientGUIDToKeep. The two
        ' match once btnMerge_Click has run.
        Dim ClientHistoryCollectionToBeKept As XPCollection = New XPCollection(UOW, GetType(ClientHistory),
                                                                      ClientHistory.Fields.Client.ClientGUID = CType(ddRecordToKeep.EditValue, Guid))

        Dim chr As ClientHistory

        If Not IsNothing(ClientHistoryCollection) Then
            If ClientHistoryCollection.Count >= 1 Then

                If IsNothing(ClientHistoryCollectionToBeKept) Then
                    chr = New ClientHistory(UOW)
                    chr.Client = _clientDetailToKeep
                    ClientHistoryCollectionToBeKept.Add(chr)
                End If

                Dim i As Integer = 0
                Dim PreviousNumeric As Double
                Dim CurrentNumeric As Double
                Dim PreviousText As String
                Dim CurrentText As String
                Dim blueRDT As String

                ' Walks the ClientHistory class metadata, not the rows. The name match ignores
                ' case, so a property named "NotesText" counts as a text field.
                For Each pa As DevExpress.Xpo.Metadata.XPMemberInfo In ClientHistoryCollection.ObjectClassInfo.PersistentProperties

                    If pa.Name.ToLower.Contains("text") Then ' We are only interested in Any Text field
                        ' Only Object(0), the first row of each collection, is read.
                        If Not IsDBNull(ClientHistoryCollection.Object(0).GetMemberValue(pa.Name)) Then
                            PreviousText = ClientHistoryCollection.Object(0).GetMemberValue(pa.Name)
                            ' Wraps the removed client's text in merge markers. For example, "abc"
                            ' becomes **Merged Data**, CRLF, abc, CRLF, **End Merge**.
                            blueRDT = String.Format("**Merged Data**{0}{1}{0}**End Merge**", vbCrLf, PreviousText)
                        Else
                            PreviousText = String.Empty
                            blueRDT = PreviousText
                        End If


                        If Not IsDBNull(ClientHistoryCollectionToBeKept.Object(0).GetMemberValue(pa.Name)) Then
                            CurrentText = ClientHistoryCollectionToBeKept.Object(0).GetMemberValue(pa.Name)
                        Else
                            CurrentText = String.Empty
                        End If

                    ElseIf pa.Name.ToLower.Contains("numeric") Then 'We are only interest i  any numeicalfield
                        ' The numeric variables are only assigned when the value is not DBNull, so
                        ' they otherwise keep their default 0.
                        If Not IsDBNull(ClientHistoryCollection.Object(0).GetMemberValue(pa.Name)) Then
                            PreviousNumeric = ClientHistoryCollection.Object(0).GetMemberValue(pa.Name)
                        End If
                        If Not IsDBNull(ClientHistoryCollectionToBeKept.Object(0).GetMemberValue(pa.Name)) Then
                            CurrentNumeric = ClientHistoryCollectionToBeKept.Object(0).GetMemberValue(pa.Name)
                        End If

                    End If
                    i += 1 'Just to capture the loop value so we know if its XTHE LAST property or not
                Next pa

                ' Marks every history row of the removed client for deletion. The commit then
                ' writes this together with anything else pending in UOW.
                UOW.Delete(ClientHistoryCollection)
                UOW.CommitChanges()


            End If
        End If
    End Sub
    Private Sub ddRecordToRemove_KeyDown(sender As Object, e As KeyEventArgs) Handles ddRecordToRemove.KeyDown
        ' Tab moves focus from the remove dropdown to the keep dropdown, and from there to the
        ' Merge button.
        If e.KeyCode = Keys.Tab Then
            ddRecordToKeep.Select()
        End If
    End Sub

    Private Sub ddRecordToKeep_KeyDown(sender As Object, e As KeyEventArgs) Handles ddRecordToKeep.KeyDown
        If e.KeyCode = Keys.Tab Then
            btnMerge.Select()
        End If
    End Sub
    ''' <summary>
    ''' Assigning this before any selection lets a caller supply the unit of work. Otherwise the
    ''' first read creates one on XpoDefault.DataLayer, and every later read returns that same
    ''' instance.
    ''' </summary>
    Public Property UOW As UnitOfWork
        Get
            If IsNothing(_uow) Then
                _uow = New UnitOfWork(XpoDefault.DataLayer)
            End If
            Return _uow
        End Get
        Set(value As UnitOfWork)
            _uow = value
        End Set
    End Property

End Class
End Namespace
