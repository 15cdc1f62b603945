Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.ServiceModel.Description
Imports System.IO
Imports vellaLix.ClaimingResults
Imports PelvaRio
Imports vellaLix.UI.DocumentManagement
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports System.Windows.Input

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IClient
    Implements IClientAccess

#Region "Eligibility Searching"

#End Region

#Region "TX: Private Sub DeleteTask(), repoViewBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoViewBE.ButtonClick, repoDeleteBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoDeleteBE.ButtonClick"

    Private Sub DeleteTask()

        Dim gv As GridView = gvTasks

        If gv.SelectedRowsCount = 0 Then Exit Sub

        If Not MainForm.PermittedToRun(USER_PERMISSION.DeleteTask, False) Then Exit Sub

        ' Confirm that the Users wants to delete the selected Task(s)
        Dim theMessage As String = "Are you sure you want to delete these Tasks?"
        If gv.SelectedRowsCount = 1 Then theMessage = "Are you sure you want to delete this Task?"

        If XtraMessageBox.Show(theMessage, _
                               "Deletion confirmation", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Delete the underlying Tasks
        With gv

            ' Get the selected Tasks
            Dim aTaskList As New List(Of Task)
            ' Selected rows are copied into a list before anything is deleted, because each
            ' Delete() can change the grid's row handles and selection while the loop runs.
            For i As Integer = 0 To .SelectedRowsCount - 1
                ' GetSelectedRows is re-read on every pass and indexed by position. Row i of the
                ' selection becomes the Task to delete.
                aTaskList.Add(CType(.GetRow(.GetSelectedRows()(i)), Task))
            Next

            .BeginSort() ' speed up the looping thru below - as displaying 1000s of rows in batches greatly slows this down
            Dim theFilePath As String = String.Empty
            Try
                Cursor.Current = Cursors.WaitCursor
                For Each LTask In aTaskList


                    ' 
                    '   See if the Task has a Resource File attached
                    ' 
                    If Not IsNothing(LTask.FileAttachment) Then

                        ' 
                        '   Delete the attached Resource files from the Local and Remote servers
                        ' 
                        Try

                            ' Delete from the Local resource folder
                            theFilePath = Path.Combine(GetResourceFolder(ClientGUID, "Local"), Path.GetFileName(LTask.FileAttachment))
                            My.Computer.FileSystem.DeleteFile(theFilePath)

                        Catch ex As System.IO.FileNotFoundException
                            ' if the file is not found - continue with delete

                        Catch ex As Exception
                            Cursor.Current = Cursors.Default
                            ' Any local delete error other than file-not-found stops the whole
                            ' batch. Tasks earlier in the list stay deleted; the current task and
                            ' all later ones are kept.
                            XtraMessageBox.Show(ex.Message & " - Cancelling", _
                                                "Jallevio Allied - error removing file", _
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End Try

                        Try ' to remove from the Remote location

                            ' The remote copy is only touched in the network version while online.
                            ' Any failure here is swallowed, so the task is still deleted even if
                            ' the remote file is left behind.
                            If CalteBex.Config.getIsNetworkVersion() AndAlso _
                                    My.MyApplication.Online Then

                                ' Retrieve the Server File path details
                                Dim theRemotePathAndFile As String = My.MyApplication.MPS.RemoteDocumentPath
                                If Not IsDBNull(theRemotePathAndFile) AndAlso _
                                        theRemotePathAndFile <> String.Empty Then

                                    ' if no client resource folder then add it
                                    ' ... "Documents\<Client Guid>\Resources
                                    If Not theRemotePathAndFile.ToLower.EndsWith( _
                                            String.Format("{0}\{1}\{2}", "Documents", _clientGUID, "Resources")) Then

                                        ' This builds "<RemoteDocumentPath>\Documents\<client
                                        ' guid>\Resources" and adds a separator only when the
                                        ' configured path doesn't already end in one.
                                        If theRemotePathAndFile.EndsWith("\") Then
                                            theRemotePathAndFile &= _
                                                String.Format("{0}\{1}\{2}", "Documents", _clientGUID, "Resources")
                                        Else
                                            theRemotePathAndFile &= _
                                                String.Format("\{0}\{1}\{2}", "Documents", _clientGUID, "Resources")

                                        End If

                                    End If
                                    ' Only the file name of the attachment is kept, so the remote
                                    ' file is looked up in the client's Resources folder whatever
                                    ' folder the stored attachment path names.
                                    theRemotePathAndFile = Path.Combine(theRemotePathAndFile, Path.GetFileName(LTask.FileAttachment))

                                    ' Don't try and delete the Remote file if its name matches the name just deleted.
                                    ' This assumes that the Remote filename is the SAME as the Local, and could cause an error possibly where 2 Clients are working on the same Task and they have named the File the same
                                    ' - but then they should be using the same file, be it local or remote.
                                    If theRemotePathAndFile.ToLower <> theFilePath.ToLower Then

                                        ' Although .DeleteFile() checks to see if the File path param is nothing, it still errors if it is an empty string
                                        My.Computer.FileSystem.DeleteFile(theRemotePathAndFile)

                                    End If

                                End If
                            End If

                        Catch ex As Exception
                            ' Do Nothing
                        End Try

                    End If

                    ' we assume that if the file delete fails - just continue with deleting the TD object...
                    LTask.Delete()

                Next
            Finally
                ' EndSort sits in Finally so the grid always resumes sorting and repainting, even
                ' when the loop exits early on a failed local file delete.
                .EndSort()
                Cursor.Current = Cursors.Default
            End Try

        End With
    End Sub

    Private Sub repoViewBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoViewBE.ButtonClick

        Dim rowHandle = gvTasks.FocusedRowHandle

        ' Negative handles belong to the new item row or to group rows, which have no Task to
        ' open.
        If (rowHandle >= 0) Then
            ' if rowhandle is < 0 then we are on the "Add NEW ROW" 
            ' - so do nothing - leave Remove Task BE Enabled
            Dim aTaskGUID = CType(gvTasks.GetRowCellValue(rowHandle, colTaskGUID), Guid)

            Dim theForm As New NewTaskView(aTaskGUID)

            theForm.ShowDialog()

            ' Flag to the Presenter to update the Lookups so newly created Contacts will show in the Grid
            ' - and any Contact changed details are shown in the Grid
            presenter.ReloadLookups()

        End If

    End Sub

    Private Sub repoDeleteBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoDeleteBE.ButtonClick
        DeleteTask()
    End Sub

#End Region

#Region "TX: Private Sub repoTaskTemplateLUE_EditValueChanged(sender As Object, e As System.EventArgs) Handles repoTaskTemplateLUE.EditValueChanged"

    Private Sub repoTaskTemplateLUE_EditValueChanged(sender As Object, e As System.EventArgs) Handles repoTaskTemplateLUE.EditValueChanged

        Dim objLookUp As LookUpEdit = TryCast(sender, LookUpEdit)

        ' Clearing the lookup gives Nothing, and in that case the row's existing values are left
        ' untouched.
        If objLookUp.EditValue Is Nothing Then Exit Sub

        ' Set Task defaults based on selected Task Template
        gvTasks.SetFocusedRowCellValue(colFileAttachment, CType(objLookUp.EditValue, TaskTemplate).FileName)
        gvTasks.SetFocusedRowCellValue(colMessage, CType(objLookUp.EditValue, TaskTemplate).DefaultMessage)

        CType(gvTasks.GetFocusedRow(), Task).TaskTemplate = CType(objLookUp.EditValue, TaskTemplate)

        ' then assign the date due based on the default delay in the Template selected
        CType(gvTasks.GetFocusedRow(), Task).DateDue = Date.Today.AddDays(CType(gvTasks.GetFocusedRow(), Task).TaskTemplate.DefaultDelay)

    End Sub

#End Region

#Region "TX: Private Sub gvClientResources_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gvTasks.KeyDown"

    Private Sub gvClientResources_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gvTasks.KeyDown

        If e.KeyCode = Keys.Delete Then
            DeleteTask()
        End If

    End Sub

#End Region

#Region "TX: Private Sub gvTasks_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gvTasks.RowStyle"

    Private Sub gvTasks_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvTasks.RowStyle

        Dim view As GridView = CType(sender, GridView)
        If e.RowHandle >= 0 Then
            Dim theValue As Object = view.GetRowCellValue(e.RowHandle, colTaskTemplateGUID)
            If TypeOf theValue Is TaskTemplate Then
                If Not IsNothing(theValue) Then theValue = CType(theValue, TaskTemplate).TaskTemplateGUID
            End If
            ' The template column may hold either a TaskTemplate object or its GUID. Both end up
            ' as a GUID here, which is matched against the lookup's data source to read that
            ' template's Colour.
            Dim rIndex As Integer = Me.repoTaskTemplateLUE.GetDataSourceRowIndex("TaskTemplateGUID", theValue)
            If rIndex >= 0 Then
                Dim cellValue1 = Me.repoTaskTemplateLUE.GetDataSourceValue("Colour", rIndex)
                If Not cellValue1 Is Nothing Then
                    ' Colour is stored as a packed ARGB integer. HighPriority makes this back
                    ' colour win over the grid's focused and selected row appearance.
                    e.Appearance.BackColor = Color.FromArgb(CInt(cellValue1))
                    e.HighPriority = True
                End If
            End If
        End If

    End Sub

#End Region

#Region "TX: Private Sub gvTasks_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvTasks.ValidateRow"

    Private Sub gvTasks_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gvTasks.ValidateRow

        If e.Valid Then

            ' A task row can't be committed until at least one user is assigned. Returning invalid
            ' keeps the row in edit mode and shows the error text.
            If String.IsNullOrEmpty(CType(gvTasks.GetRow(e.RowHandle), Task).UserIDs) Then

                e.Valid = False
                e.ErrorText = "Please select at least 1 User to manage this task." & vbCrLf

            Else

                e.ErrorText = ""

                ' If the file resource needs copying to local resource folder then do so
                If Not String.IsNullOrEmpty(CType(gvTasks.GetRow(e.RowHandle), Task).FileAttachment) Then

                    ' Get the original files location
                    Dim theSourceFileName As String = Path.Combine(GetResourceFolder(Guid.Empty, "Local"), CType(gvTasks.GetRow(e.RowHandle), Task).FileAttachment)

                    Try

                        ' Create a Local resource folder (only the specific Client one)
                        Dim theResourceFolder As String = GetResourceFolder(ClientGUID, "Local")
                        If Not Directory.Exists(theResourceFolder) Then
                            Directory.CreateDirectory(theResourceFolder)
                        End If

                        ' Check to see if the File already exists in the Resource folder (names the same as the one selected)
                        Dim theDestFileName As String = Path.Combine(theResourceFolder, Path.GetFileName(theSourceFileName))

                        ' copy file to local storage - so that it can be distributed to other front desk/s via Dropbox professional/remote folder
                        If Not My.Computer.FileSystem.FileExists(theDestFileName) Then
                            ' AllDialogs shows the shell's progress and error dialogs. If the user
                            ' cancels, an exception is thrown, the Catch below treats it as a
                            ' failed copy, and the row stays invalid.
                            My.Computer.FileSystem.CopyFile(theSourceFileName, theDestFileName, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                        End If

                    Catch ex As Exception
                        e.Valid = False
                        Cursor.Current = Cursors.Default
                        XtraMessageBox.Show("Copy of file to local storage failed" & vbCrLf & vbCrLf & ex.Message, "File copy failed", MessageBoxButtons.OK)
                        Exit Sub
                    End Try

                End If

                ' The client is saved only after the user check and the file copy both succeed.
                ' Every committed task row therefore triggers a full client save.
                presenter.SaveClient()

            End If

        End If

    End Sub

#End Region

#Region "TX: Private Sub lueReferredBy_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ddReferredByClient.KeyDown"

    Private Sub lueReferredBy_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ddReferredByClient.KeyDown

        ' If "Delete" Key is selected then delete the Referral Selection
        If e.KeyCode = Keys.Delete Then
            ' DBNull clears the referred-by link. Handled stops the editor from also processing
            ' the Delete key itself.
            ddReferredByClient.EditValue = DBNull.Value
            e.Handled = True
        End If

    End Sub

#End Region

#Region "TX: Private Sub HyperLinkHistoricalHealthIdentifiers_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkHistoricalHealthIdentifiers.OpenLink"

    Private Sub HyperLinkHistoricalHealthIdentifiers_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkHistoricalHealthIdentifiers.OpenLink

        Dim AForm As New ClientHealthIdentifiersForm()
        AForm.Display(Client)
    End Sub

#End Region

#Region "TX: Private Sub MedicareNoTextEdit_LostFocus(sender As Object, e As System.EventArgs) Handles MedicareNoTextEdit.LostFocus"

    Private Sub MedicareNoTextEdit_LostFocus(sender As Object, e As System.EventArgs) Handles MedicareNoTextEdit.Leave
        ' Client validation runs each time focus leaves the Medicare number.
        ValidateClient(True)
    End Sub

#End Region

#Region "TX: Private Sub DVANumberTextEdit_LostFocus(sender As Object, e As System.EventArgs) Handles DVANumberTextEdit.LostFocus"

    Private Sub DVANumberTextEdit_LostFocus(sender As Object, e As System.EventArgs) Handles DVANumberTextEdit.Leave
        ValidateClient(True)
    End Sub

#End Region

#Region "TX: Private Sub gvEmail_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvEmail.InitNewRow"

    Private Sub gvEmail_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvEmail.InitNewRow

        ' Assign the Client Guid to the new Email row 
        gvEmail.SetFocusedRowCellValue(colClientGUID2, ClientGUID)

        ' Refresh the editor's value and display text.
        gvEmail.RefreshEditor(True)

        ' Declare a int variable.
        Dim rowHandle As Integer

        ' Get a GridView row handle.
        rowHandle = gvEmail.GetRowHandle(0)

        ' Focus a row with the rowHandle row index.
        gvEmail.FocusedRowHandle = rowHandle

        ' Get a GridView row handle
        rowHandle = gvEmail.GetRowHandle(gvEmail.RowCount - 1)

        ' Focus a row with the rowHandle row index.
        gvEmail.FocusedRowHandle = rowHandle

    End Sub

#End Region

#Region "TX: 1. Private Sub gvAddress_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvAddress.InitNewRow"

    Private Sub gvAddress_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvAddress.InitNewRow

        ' Assign the Client Guid to the new Address row
        gvAddress.SetFocusedRowCellValue(colClientGUID3, ClientGUID)

        ' Refresh the editor's value and display text.
        gvAddress.RefreshEditor(True)

        ' Declare a int variable.
        Dim rowHandle As Integer

        ' Get a GridView row handle.
        rowHandle = gvAddress.GetRowHandle(0)

        ' Focus a row with the rowHandle row index.
        gvAddress.FocusedRowHandle = rowHandle

        ' Get a GridView row handle
        rowHandle = gvAddress.GetRowHandle(gvAddress.RowCount - 1)

        ' Focus a row with the rowHandle row index.
        gvAddress.FocusedRowHandle = rowHandle

    End Sub

#End Region

#Region "TX: Private Sub gvPhone_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvPhone.InitNewRow"

    Private Sub gvPhone_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvPhone.InitNewRow

        ' Assign the Client Guid to the new Phone row
        gvPhone.SetFocusedRowCellValue(colClientGUID1, ClientGUID)

        ' Refresh the editor's value and display text.
        gvPhone.RefreshEditor(True)

        ' Declare a int variable.
        Dim rowHandle As Integer

        ' Get a GridView row handle.
        rowHandle = gvPhone.GetRowHandle(0)

        ' Focus a row with the rowHandle row index.
        gvPhone.FocusedRowHandle = rowHandle

        ' Get a GridView row handle
        rowHandle = gvPhone.GetRowHandle(gvPhone.RowCount - 1)

        ' Focus a row with the rowHandle row index.
        gvPhone.FocusedRowHandle = rowHandle

    End Sub

#End Region

#Region "TX: Private Sub grdReferral_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grdReferral.EmbeddedNavigator.ButtonClick"

    Private Sub grdReferral_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grdReferral.EmbeddedNavigator.ButtonClick

        ' If the Remove button is selected then check that Referral is able to be de-linked (not had any Appts/Claims to it)
        If ((e.Button.ButtonType = NavigatorButtonType.Remove) AndAlso (Not DeleteReferral())) Then e.Handled = True

    End Sub

    Private Function DeleteReferral() As Boolean

        ' Retrieve the Referral object
        Dim theRefObject As Data.Referral = CType(gvReferral2.GetRow(gvReferral2.FocusedRowHandle), Data.Referral)

        Dim theRefName As Guid = theRefObject.ReferralGUID

        ' Check the Number of Medicare rows NOT assigned to an invoice there are against this Referral
        Dim theNumMedicareClaims As Integer = presenter.MedicareRecordCount(theRefName)

        ' A referral with Medicare records against it is never deleted. Returning False makes the
        ' navigator handler mark the Remove click as handled, which keeps the row.
        If theNumMedicareClaims > 0 Then
            XtraMessageBox.Show(String.Format("This Referral has {0} Medicare Claim/s against it.  Therefore it cannot be Deleted", theNumMedicareClaims), "Medicare Claims Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Dim aMsg As String = "Delete Record? This will also remove the link between this Referral and any Appointments referencing it. (Appointments will not be deleted)"
        Dim DeleteRecordMsg As DialogResult = XtraMessageBox.Show(aMsg, "Confirm Delete", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If DeleteRecordMsg = Windows.Forms.DialogResult.OK Then

            'Severe de-link the Referral from any related Appointments
            presenter.RemoveAppointmentReferralLinks(theRefName)

            ' Delete this Referral
            theRefObject.Delete()

            ' Save Client to database to ensure that the Delete is committed to the database
            SaveClient(False, False)

            ' If the User has CLICKED the REFERRAL TAB then NO Appointment object exists - so simply exit this Sub. So - need to test for null Variable
            If Not IsNothing(MainForm.ApptBook) Then
                ' Clear the Appointment Book and Force a Reload of data
                MainForm.ApptBook.ReloadAppointmentsDirect() ' Reload Appt data from database with fresh connection
            End If

        Else
            Return False
        End If

    End Function


#End Region

#Region "TX: Private Sub grdEmailAddressPhone_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grdEmail.EmbeddedNavigator.ButtonClick, grdAddress.EmbeddedNavigator.ButtonClick, grdPhone.EmbeddedNavigator.ButtonClick"

    Private Sub grdEmailAddressPhone_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grdPhone.EmbeddedNavigator.ButtonClick, grdEmail.EmbeddedNavigator.ButtonClick, grdAddress.EmbeddedNavigator.ButtonClick

        ' Cancelling the confirmation sets e.Handled, which stops the navigator from removing the
        ' phone, email or address record.
        If ((e.Button.ButtonType = NavigatorButtonType.Remove) AndAlso (XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.OK)) Then e.Handled = True

    End Sub

#End Region

#Region "TX: Private Sub ddMaritalStatus_ProcessNewValue"

    Private Sub ddMaritalStatus_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ddMaritalStatus.ProcessNewValue
        ' Empty text is left to the editor's default handling. Any other text is marked handled
        ' whether or not the user agrees to add it.
        If e.DisplayValue.ToString <> "" Then
            Dim ButtonPressed As Windows.Forms.DialogResult = XtraMessageBox.Show(String.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If ButtonPressed = Windows.Forms.DialogResult.Yes Then
                ' The new status is created in the lookups unit of work, and UpdateLookups is what
                ' persists it.
                Dim NewMaritalStatus As New MaritalStatus(presenter.LookupsUOW)
                NewMaritalStatus.MaritalStatus_ = e.DisplayValue.ToString
                Me.MaritalStatusList.Add(NewMaritalStatus)
                presenter.UpdateLookups()
            End If
            e.Handled = True
        End If
    End Sub
#End Region

#Region "TX: Private Sub ddPostcode_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ddPostcode.ProcessNewValue"

    Private Sub ddPostcode_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ddPostcode.ProcessNewValue
        MsgBox("TODO: Show Form here to add new Postcode")
    End Sub

#End Region

#Region "TX: Private Sub repoTaskTemplateLUE_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles repoTaskTemplateLUE.ProcessNewValue"

    Private Sub repoTaskTemplateLUE_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles repoTaskTemplateLUE.ProcessNewValue
        MsgBox("TODO: Show Form here to add new Task Template")
    End Sub

#End Region

#Region "TX: Private Sub grdDocuments_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles grdDocuments.DragEnter"

    Private Sub grdDocuments_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles grdDocuments.DragEnter

        ' Only file drops from Explorer are accepted on the documents grid.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub grdContacts_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles grdContacts.DragEnter

        ' Only the first format offered by the drag source is checked. Converted formats are
        ' excluded, so the check sees the source's native mail-message format names.
        Dim theDataType As String = e.Data.GetFormats(False)(0)

        '.NET doesn't have a built in Internet mail message reader, so you need to extract the RenPrivateSourceFolder type yourself :
        '@ - Checks for Internet shortcut files(URL shortcuts)
        '    Text (Unicode Text, Rich Text Format, Text)
        '    Files (Shell IDList Array, File Group Descriptor, File Contents, File Name, File Name (Unicode) - Has the Type and Path of the File used for the Drag & Drop)
        '    Links (UniformResourceLocator, UniformResourceLocatorW)
        '    Office (Art Type, Dark Type)
        '    Filter Graph (Filter Graph)
        '    Search Connector Descriptor System (Search Connector Descriptor System)
        '    Custom MIME-types (Outlook email messages are RenPrivateSourceFolder type, mime - application / x-FileGroupDescriptor")
        '    Application specific formats (XML Spreadsheet, Biff12, ArmedXL, EnhancedMetafile etc.)
        '    DataObject Native Pickling Archived
        '@ @Examples:

        'RenPrivateSourceFolder - ips normally called RenPrivateItem(note the Ren prefix):
        '    MailMessage          = non - multiple message drop from Outlook.
        '    MailMessages         = multiple mesage drop from Outlook.
        'Windows Mail Messages
        'Windows Live Mail Messages
        'Outlook Express Messages

        If theDataType = "RenPrivateSourceFolder" OrElse theDataType = "Windows Mail Messages" OrElse theDataType = "Windows Live Mail Messages" OrElse theDataType = "Outlook Express Messages" Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region

#Region "Segments"
    Private Sub gvSegments_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvSegments.InitNewRow
        Dim gV As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' A new segment row is tied to the current client before any other column is edited.
        gV.SetRowCellValue(gV.FocusedRowHandle, Me.colSegmentClient, Me.Client)
    End Sub

    Private Function IsSegmentAlreadyExists(ByVal theSegment As Segment, ByVal ClientSegmentGUID As Guid) As Boolean
        With Me.Client
            For Each cs As ClientSegment In .Segments
                ' The row being validated is skipped by its own GUID, so re-saving an existing
                ' assignment doesn't count as a duplicate of itself.
                If cs.ClientSegmentGUID.Equals(ClientSegmentGUID) Then
                    'skip the current row
                    Continue For
                End If
                If cs.Segment.SegmentGUID.Equals(theSegment.SegmentGUID) Then
                    Return True
                End If
            Next
        End With
        Return False
    End Function

    Private Sub repoRemoveSegmentBUE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoRemoveSegmentBUE.ButtonClick
        If XtraMessageBox.Show("Are you sure to want to remove the Client from this Segment?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            DirectCast(Me.gvSegments.GetFocusedRow(), ClientSegment).Delete()
        End If
    End Sub

    Private Sub gvSegments_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvSegments.ShowingEditor
        With Me.gvSegments
            ' The remove button can't be used on the new item row, because there is no saved
            ' ClientSegment there to delete.
            If .FocusedColumn.Equals(Me.gcolDeleteSegment) AndAlso .IsNewItemRow(.FocusedRowHandle) Then
                e.Cancel = True 'cancel updating the value and exit editing.
            End If
        End With
    End Sub


    Private Sub gvSegments_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gvSegments.ValidateRow
        Dim gV As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim colSegment As DevExpress.XtraGrid.Columns.GridColumn = gV.Columns("Segment")
        Dim theSegment As Segment = DirectCast(gV.GetRowCellValue(gV.FocusedRowHandle, Me.colClientSegment), Segment)
        Dim ClientSegmentGUID As Guid = CType(gV.GetRowCellValue(gV.FocusedRowHandle, Me.colClientSegmentGUID), Guid)
        If IsSegmentAlreadyExists(theSegment, ClientSegmentGUID) Then
            e.Valid = False
            ' The error is attached to the column found by the field name "Segment" rather than to
            ' colClientSegment.
            gV.SetColumnError(colSegment, "The Client is already assigned to this Segment.")
        End If
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub ddPractitioner_CustomDisplayText( _
        sender As Object, _
        e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs)

        If Not IsNothing(Client) Then

            If Not IsNothing(Client.ClientAccess) Then

                Dim display As String = ""

                ' The primary practitioner is moved to the front and shown in bold. For example, a
                ' non-primary "A" followed by a primary "B" gives "<b>B</b>, A, ", and the
                ' trailing ", " is then trimmed to "<b>B</b>, A".
                For Each aClientAccess As vellaLix.Data.ClientAccess In PermittedUsers
                    If Not IsNothing(aClientAccess.User) Then

                        If aClientAccess.PrimaryPractitioner Then
                            ' primary practitioner
                            If display.Length = 0 Then
                                display = String.Format("<b>{0}</b>, ", aClientAccess.User.UserFirstLastName)
                            Else
                                ' primary must be last (front) for reporting purpose of Bookings
                                display = String.Format("<b>{0}</b>, {1}, ", aClientAccess.User.UserFirstLastName, display)
                            End If
                        Else
                            ' other practitioners
                            display += String.Format("{0}, ", aClientAccess.User.UserFirstLastName)
                        End If

                    End If
                Next

                ' Every name adds a trailing ", ". When the length is 2 or less, no user was
                ' listed and the display text is left empty.
                If display.Length > 2 Then
                    e.DisplayText = display.Substring(0, display.Length - 2)
                Else
                    e.DisplayText = ""
                End If

            End If

        End If

    End Sub

#End Region

#Region "Medicare Eligibility Code"

    Private Sub btnMedicareVerify_Click(sender As Object, e As EventArgs) Handles btnMedicareVerify.Click

        Dim theError As String = ""

        ' PatientVerify reports problems through theError. The number checks below only run when
        ' it returns no error.
        PatientVerify(theError)

        If theError.Length > 0 Then

            XtraMessageBox.Show(theError, "Online Patient Verification")

        ElseIf String.IsNullOrEmpty(Client.MedicareNo) Then

            XtraMessageBox.Show("Client must have a Medicare Number entered", "Online Patient Verification")

        ElseIf IsNothing(Client.MedicareReferenceNumber) Then

            XtraMessageBox.Show("Client must have a Medicare Reference Number entered", "Online Patient Verification")

        Else

            Dim ov As New PelvaRio.OPV("Medicare")
            Dim Result As ClaimingResults.OPVResult

            With ov

                .type = "Verify:Medicare"
                ' Date of birth is sent as yyyy-MM-dd. The Medicare number is passed through
                ' CleanupMedicareNumber before it is sent.
                .patient.dateOfBirth = Format(Client.DateOfBirth, "yyyy-MM-dd")
                .patient.gender = Client.Gender
                .patient.name.first = Client.FirstName
                .patient.name.family = Client.LastName
                .patient.medicare.number = PelvaRio.Main.CleanupMedicareNumber(Client.MedicareNo)
                ' A reference number that is DBNull passes the Nothing check above and is sent as
                ' an empty string.
                If IsDBNull(Client.MedicareReferenceNumber) Then
                    .patient.medicare.ref = ""
                Else
                    .patient.medicare.ref = CStr(Client.MedicareReferenceNumber)
                End If
            End With

            ' Process the enquiry and return a response object
            Try
                ' A call that throws leaves the verified date unchanged.
                Result = PelvaRio.Main.OPV(ov, "")
            Catch ex As Exception ' if HealthCare Connect (Nehta) is down or cannot be reached
                XtraMessageBox.Show(String.Format("Error Verifying Medicare Number - Details below: {0}{1}", vbCrLf, ex.Message), oPVResult)
                Exit Sub
            End Try

            ' Code 0 is a clean match and also switches the button icon to the OK image. Code 8005
            ' is accepted as verified with changes, and the icon is not changed.
            If Result.status.medicare.code = 0 Then
                Me.btnMedicareVerify.Image = My.Resources.ok_16
                XtraMessageBox.Show("Client successfully verified by Medicare Online", oPVResult)
            ElseIf Result.status.medicare.code = 8005 Then
                XtraMessageBox.Show(String.Format("Client verified by Medicare Online with some changes{0}{1}", vbCrLf, String.Format("Message Returned: {0}", Result.status.medicare.message)), oPVResult)
            Else
                XtraMessageBox.Show(String.Format("Client Verification returned error {0}{2}Message Returned: {1}", Result.status.medicare.code, Result.status.medicare.message, vbCrLf), oPVResult)
                ' Any other code exits here, so only codes 0 and 8005 reach the line that stamps
                ' MedicareDetailsLastVerifiedDate.
                Exit Sub
            End If
            Client.MedicareDetailsLastVerifiedDate = Now
        End If

    End Sub

#End Region

End Class
End Namespace
