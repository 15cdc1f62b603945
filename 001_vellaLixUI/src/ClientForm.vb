' Hosts a ClientView control and uses a lookup editor on the toolbar (baritmClient, backed by
' ddClient) to choose which client it shows. A selection change first goes through SaveClient,
' which may prompt the user. It then goes through LoadClientDetailsProcess, which loads the client
' into ClientView, reverts the selection if the load is refused, updates the caption and print
' buttons, and pushes the client onto MainForm's recent list and appointment grid. The
' EditValueChanged handler is removed and re-added around each assignment the code itself makes to
' the editor, so those assignments do not re-enter the selection logic, while LoadingCLient blocks
' re-entry from inside ClientView. Closing saves or cancels, releases the record lock and stores
' ClientView's layout, and letter-template buttons are built from document files in a configured
' folder.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports vellaLix.UI.ClientView
Imports System.Windows.Forms
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars

Namespace vellaLix.UI
Public Class ClientForm
    ''' <summary>
    ''' Set only by EnableControls and read by the genogram button to decide whether it may launch.
    ''' </summary>
    Private _clientGUIDIsValid As Boolean = False
    ''' <summary>
    ''' Holds the previous selection while a change is under way, so a refused load can restore it;
    ''' it is reset to Guid.Empty once the change has been handled.
    ''' </summary>
    Private _oldClientGUID As Guid
    Public _customiseConsultFormEnabled As Boolean

    ''' <summary>
    ''' Created in the constructor rather than by the designer; WithEvents lets ShowSavePopup handle
    ''' its ClientSaveSuccessful event.
    ''' </summary>
    Friend WithEvents cControl As ClientView

    ''' <summary>
    ''' Backing store for the permission-filtered client list that LoadClients binds to ddClient.
    ''' </summary>
    Private __vwClientList As ICollection(Of UserVisibleClientList)
    Private _clientName As String
    Private _clientGUID As Guid
    ''' <summary>
    ''' Re-entrancy guard that is True only while LoadClientDetailsProcess is inside its load block;
    ''' the selection handler also checks it and skips loading while it is set.
    ''' </summary>
    Private LoadingCLient As Boolean = False

    Private Property _vwClientList() As ICollection(Of UserVisibleClientList)
        Get
            Return __vwClientList
        End Get
        Set(ByVal value As ICollection(Of UserVisibleClientList))
            __vwClientList = value
        End Set
    End Property

    ''' <summary>
    ''' Attached in the constructor instead of with Handles, so it can be removed and re-added
    ''' around code that sets baritmClient.EditValue.
    ''' </summary>
    Private Sub baritmClient_EditValueChanged(sender As System.Object, e As System.EventArgs)

        ' ClientGUID still holds the previous client here, because the new EditValue is only
        ' copied into it further down.
        _oldClientGUID = ClientGUID
        'only save if user wants to (if options set to prompt...)

        If Not SaveClient(False, True) Then
            'user not want to save, so change selection back again
            RemoveHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
            ' The handler is detached first so that restoring the old value does not raise this
            ' handler again and prompt a second time.
            baritmClient.EditValue = ClientGUID
            AddHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
            _oldClientGUID = Guid.Empty
            Exit Sub
        Else
            'user either wants to save or has already been saved due to options setting
            If baritmClient.EditValue Is Nothing Then
                'happens when reloading list after saving a new client.
                _oldClientGUID = Guid.Empty

            Else
                ClientGUID = baritmClient.EditValue

                ' While a load is in progress, the value was set by LoadClientDetailsProcess
                ' itself, so only the stored GUID is updated here.
                If Not LoadingCLient Then
                    ClientName = ddClient.GetDisplayValueByKeyValue(_clientGUID)
                    LoadClientDetails(ClientGUID)
                End If
                _oldClientGUID = Guid.Empty
            End If
        End If
    End Sub

    Public Property ClientName As String
        Get
            ' The name is resolved from ddClient only when nothing is stored; after that it is
            ' kept until reassigned, so code that changes the GUID also sets the name.
            If IsNothing(_clientName) Then
                _clientName = ddClient.GetDisplayValueByKeyValue(_clientGUID)
            End If
            Return _clientName
        End Get
        Set(value As String)
            _clientName = value
        End Set
    End Property
    Public Property ClientGUID As Guid
        Get
            ' An empty stored GUID falls back to the editor's current value, so assigning
            ' Guid.Empty does not stick: the next read returns whatever the toolbar shows.
            If _clientGUID.Equals(Guid.Empty) Then
                _clientGUID = baritmClient.EditValue
            End If
            Return _clientGUID
        End Get
        Set(value As Guid)
            _clientGUID = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        'If we are in designer mode, don't load the code.
        If Not Me.DesignMode Then
            ''----create client details control here---
            Me.cControl = New ClientView
            ' ClientView is built only outside design mode and placed in PanelControl2 to fill it;
            ' ClientView_Load is called explicitly once it has been added.
            Me.cControl.Name = "ClientView1"
            Me.cControl.Dock = DockStyle.Fill
            Me.PanelControl2.Controls.Add(cControl)
            cControl.ClientView_Load()
            ' No client is chosen yet, so ClientGUID reads the editor's initial value; if that is
            ' empty, the view and the save and SMS buttons start disabled.
            EnableControls()
            'do this after we created ClientView but before we populate data in Clientview
            AddHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
            ddClient.ShowHeader = False
        End If
    End Sub
    Public Sub AddClient()
        'new client
        Dim C As New UI.ClientNew
        ' The new-client dialog is modal; on OK its GUID is stored and the list is reloaded, so
        ' ddClient has an entry for the new client before it is selected.
        C.StartPosition = FormStartPosition.CenterParent
        If C.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ClientGUID = C.ClientGUID
            LoadClients()
            baritmClient.EditValue = ClientGUID
            LoadClientDetails(ClientGUID)
            ' Enabled directly after the load, on top of the EnableControls call that the load
            ' itself makes.
            cControl.Enabled = True
        End If
    End Sub
    Private Sub barbtnitmNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmNew.ItemClick
        'New Client
        AddClient()

    End Sub

    Public Sub LoadClientDetails(ByVal ClientGUID As Guid)
        ' This overload drops the Boolean result of the load.
        LoadClientDetailsProcess(ClientGUID)
    End Sub

#Region " Appointment Link"
    Public Sub LoadAppointment(ByVal AppointmentGUID As Guid)
        cControl.LoadAppointment(AppointmentGUID)
    End Sub

    Public Sub LoadClientDetails(ByVal Appointment As Appointments)
        ' The appointment is opened only if its client loaded; a cancelled one instead shows the
        ' appointments tab, or the contact details tab when the appointments tab is hidden.
        If LoadClientDetailsProcess(Appointment.Client.ClientGUID) Then
            If Not Appointment.AppointmentCancelled Then
                'Appointment not cancelled, so show to user
                cControl.LoadAppointment(Appointment.AppointmentGUID)
            Else
                'Appointment is cancelled, so don't load them
                If Not cControl.tbpAppointments.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                    'Appointment is cancelled and appointment tab visibility is ON, so show appointments tab to user
                    cControl.tbcClient.SelectedTabPage = cControl.tbpAppointments
                Else
                    'Appointment is cancelled, so show contact details tab instead
                    cControl.tbcClient.SelectedTabPage = cControl.tbpContactDetails
                End If
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Enables the parent form to subscribe to a click event for the Genogram button 
    ''' </summary>
    ''' <value>Reference to a button</value>
    ''' <remarks></remarks>
    Public Property GenogramButton As DevExpress.XtraBars.BarButtonItem
        Get
            Return bbiGenogram
        End Get
        Set(value As DevExpress.XtraBars.BarButtonItem)
            bbiGenogram = value
        End Set
    End Property

    ''' <summary>
    ''' Refreshes client details following a change in selected client.
    ''' </summary>
    ''' <param name="newClientGuid"></param>
    ''' <remarks></remarks>
    Private Function LoadClientDetailsProcess(ByVal newClientGuid As Guid) As Boolean
        ' Returns True when the client loaded or when an empty GUID was passed; returns False when
        ' the guard skipped the work or ClientView refused the client.
        Dim loadSuccessful As Boolean = False
        'Don't try to load if this routine has been executed & not yet finished. Avoids stack overflow as routine can be called from PropertyGridControl (cControl) when invisible fields load.
        If Not Me.DesignMode AndAlso Not LoadingCLient Then
            'Make really sure again that this routine cannot be re-entered during execution
            LoadingCLient = True
            If Not IsNothing(newClientGuid) AndAlso Not newClientGuid.Equals(Guid.Empty) Then
                ' The current GUID is saved so that a refused load below can switch back to it.
                _oldClientGUID = ClientGUID
                ClientGUID = newClientGuid

                ' Reads the field that was just set; an empty display text means the client is not
                ' in the bound list yet, for example one just created elsewhere.
                Dim displayName As String = ddClient.GetDisplayValueByKeyValue(_clientGUID)
                'refresh the client list in case it changed (refresh can cause the client name to reset)
                If displayName = "" Then LoadClients()

                ' The handler is detached so that pointing the editor at the new client does not
                ' trigger the save prompt and a nested load.
                RemoveHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
                baritmClient.EditValue = newClientGuid
                Me.ClientName = ddClient.GetDisplayText(baritmClient.EditValue)
                AddHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged

                'load client details
                loadSuccessful = cControl.LoadClient(newClientGuid)

                If Not loadSuccessful Then
                    'client NOT loaded because user doesn't have permission to view it
                    RemoveHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
                    'reset old guid
                    ClientGUID = _oldClientGUID
                    ' Example: with client A selected, choosing client B when ClientView refuses B
                    ' leaves both ClientGUID and the editor on A.
                    baritmClient.EditValue = _oldClientGUID
                    Me.ClientName = ddClient.GetDisplayText(baritmClient.EditValue)
                    AddHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
                End If

                ' The title uses the editor's display text, so after a refused load it names the
                ' previous client.
                Me.Text = String.Format("Client Details - {0}", ddClient.GetDisplayText(baritmClient.EditValue))
                EnableControls()
                'enable/disable client history print button
                Me.barbtnItmPrintHistory.Enabled = cControl.presenter.ClientHistoryVisibility <> 0
                'enable/disable consultations print button
                Me.barbtnitmPrintConsultations.Enabled = cControl.presenter.ConsultationVisibility <> 0
                'enable/disable print client details print button
                Me.barbtnitmPrintClientDetails.Enabled = cControl.presenter.ClientDemographicsVisibility <> 0


            Else
                ' Reading ClientGUID falls back to the editor's value when nothing is stored, so
                ' the view is cleared only when both are empty.
                If ClientGUID = Guid.Empty Then
                    RemoveHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
                    baritmClient.EditValue = newClientGuid
                    cControl.grdDocuments.DataSource = Nothing
                    cControl.grdContacts.DataSource = Nothing

                    AddHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
                    EnableControls()
                    cControl.Client = Nothing
                    Me.Text = "No Client Selected"
                End If
                ' An empty GUID counts as success whether or not the view was cleared; the
                ' recent-list step below still skips empty GUIDs.
                loadSuccessful = True
            End If
            'clear global flag - indicates loading client finished
            LoadingCLient = False

        End If
        ' This runs even when the guard skipped loading: the recent-client entry needs a
        ' successful, non-empty load, while the appointment grid is always re-pointed; an
        ' ObjectDisposedException from MainForm is ignored.
        Try
            'update most recent clients list
            If loadSuccessful AndAlso Not newClientGuid.Equals(System.Guid.Empty) Then
                ' Each entry is the GUID text and the display name joined by a pipe; the delete
                ' handler passes only the GUID text when removing one.
                Dim recentClientString As String = String.Format("{0}|{1}", newClientGuid, Me.ClientName)
                CType(My.Application.OpenForms("MainForm"), MainForm).AddToMostRecentList(recentClientString, CType(My.Application.OpenForms("MainForm"), MainForm).arMRUClientList)
            End If

            ' change the Appointment grid if it is visible 
            If newClientGuid = Guid.Empty OrElse IsNothing(cControl.AppointmentsBindingSource.DataSource) Then
                CType(My.Application.OpenForms("MainForm"), MainForm).grdClientAppt.DataSource = Nothing
            Else
                ' Copies both DataSource and DataMember so MainForm's appointment grid shows the
                ' same list that ClientView binds.
                CType(My.Application.OpenForms("MainForm"), MainForm).grdClientAppt.DataSource = cControl.AppointmentsBindingSource.DataSource
                CType(My.Application.OpenForms("MainForm"), MainForm).grdClientAppt.DataMember = cControl.AppointmentsBindingSource.DataMember
            End If
        Catch ex As ObjectDisposedException
        End Try
        Return loadSuccessful
    End Function

    Public Sub LoadClients()
        ' Fetches the permission-filtered list with all five flags False, then rebinds it in the
        ' stored name order.
        _vwClientList = PermissionsManager.ClientList(False, False, False, False, False)
        Dim clientNameLastFirst As Boolean = My.Application.MPS.ClientNameLastFirst
        SetClientSortOrder(clientNameLastFirst)
    End Sub
    Private Sub SetClientSortOrder(boolClientNameLastFirst As Boolean)

        With ddClient
            ' The display member, the visible column and the sorted column all switch together
            ' between the two name formats.
            .DataSource = _vwClientList
            .ValueMember = "ClientGUID"
            If boolClientNameLastFirst = True Then
                Dim sortCollection As SortingCollection = New SortingCollection
                sortCollection.Add(New SortProperty("ClientLastFirstName", DevExpress.Xpo.DB.SortingDirection.Ascending))
                .DisplayMember = "ClientLastFirstName"
                .Columns("ClientFirstLastName").Visible = False
                .Columns("ClientLastFirstName").Visible = True
                .Columns("ClientLastFirstName").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                .SortColumnIndex = .Columns.IndexOf(.Columns("ClientLastFirstName"))
            Else
                Dim sortCollection As SortingCollection = New SortingCollection
                sortCollection.Add(New SortProperty("ClientFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
                .DisplayMember = "ClientFirstLastName"
                .Columns("ClientLastFirstName").Visible = False
                .Columns("ClientFirstLastName").Visible = True
                .Columns("ClientFirstLastName").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                .SortColumnIndex = .Columns.IndexOf(.Columns("ClientFirstLastName"))
            End If
            ' Applies the column and sort settings before the selection is re-applied below.
            .ForceInitialize()
        End With

        ' Re-selects the current client after rebinding; the selection handler is attached at this
        ' point.
        baritmClient.EditValue = ClientGUID

    End Sub

    Private Sub ClientForm_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Every time the form is disposed, this waits for pending finalizers and then forces a
        ' full collection on the UI thread.
        GC.WaitForPendingFinalizers()
        GC.Collect()
    End Sub

    Private Sub ClientForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed is what triggers the Disposed handler above.
        Dispose()
    End Sub

    Private Sub ClientForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The save or prompt runs first; if the user declines, closing is cancelled and nothing
        ' below runs.
        If Not SaveClient(False, True) Then
            'user doesn't want to save so cancel the form close
            e.Cancel = True
            Exit Sub
        End If
        ' The record lock is released only when this computer does not sync and the lock belongs
        ' to this user.
        If Not My.Application.MPS.ComputerSyncs AndAlso cControl.IsClientLockedByMe(ClientGUID) Then
            cControl.SetClientRecordLock(ClientGUID, ClientRecordLock.Unlock)
        End If
        ' MainForm's appointment grid is unbound before ClientView is disposed, and ClientView's
        ' layout and spelling settings are saved while it still exists.
        CType(My.Application.OpenForms("MainForm"), MainForm).grdClientAppt.DataSource = Nothing
        cControl.SaveGridLayout()
        cControl.SaveSpellingOptions()
        cControl.Dispose()
    End Sub

    Private Sub ClientForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            LoadClients()
            ' The delete button follows the permission once, at load; EnableControls never changes
            ' it.
            barbtnitmDelete.Enabled = PermissionsManager.HasPermission(PermissionName.ClientDelete)
            PopulateLetterTemplates()
        End If


    End Sub

    Private Sub chkCheckAsYouType_EditValueChanged(sender As System.Object, e As System.EventArgs)
        ' Attached only in ClientForm_Shown, after the checkbox has its initial value, so that
        ' initial value is not pushed back into the view.
        Me.cControl.SetCheckAsYouType(chkCheckAsYouType.EditValue)
    End Sub

    Private Sub RefreshClientDetailsLookups()

        ' Used after a delete and by the lookup's refresh button, so the list and ClientView's own
        ' lookups are reloaded together.
        LoadClients()
        cControl.LoadClientViewLookups()
    End Sub

    Private Sub barbtnitmGo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmGo.ItemClick
        ' Uses the same save flow as a selection change, but reloads the client already stored
        ' rather than a new pick.
        _oldClientGUID = ClientGUID
        'only save if user wants to (if options set to prompt...)

        If Not SaveClient(False, True) Then
            'user not want to save, so change selection back again
            RemoveHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
            baritmClient.EditValue = ClientGUID
            AddHandler baritmClient.EditValueChanged, AddressOf baritmClient_EditValueChanged
            _oldClientGUID = Guid.Empty

            Exit Sub
        Else
            'user either wants to save or has already been saved due to options setting
            If Not _clientGUID = New Guid AndAlso _clientGUID <> Guid.Empty Then
                ClientName = ddClient.GetDisplayValueByKeyValue(_clientGUID)
                LoadClientDetails(_clientGUID)
            End If
            _oldClientGUID = Guid.Empty
        End If

    End Sub
    Private Sub barbtnitmSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSave.ItemClick
        ' A manual save never prompts; its Boolean result is not used.
        SaveClient(False, False)
    End Sub

    ''' <summary>
    ''' Returns a boolean value indicating whether save succeeded or not
    ''' </summary>
    ''' <param name="IsAutosave">Time to Save?</param>
    ''' <returns>Save Successful or Not</returns>
    ''' <remarks></remarks>
    Private Function SaveClient(ByVal IsAutosave As Boolean, ByVal PromptUser As Boolean) As Boolean

        ' The first argument marks an autosave and the second asks for a prompt; False means the
        ' user declined, which callers use to undo a selection or cancel closing.
        Return cControl.SaveClient(IsAutosave, PromptUser)

    End Function

#Region "Delete Client"

    Private Sub barbtnitmDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmDelete.ItemClick
        If cControl.DeleteClient Then
            ' Removes the recent entry using the deleted client's GUID before anything else
            ' changes it.
            CType(My.Application.OpenForms("MainForm"), MainForm).RemoveFromMostRecentLists(ClientGUID.ToString)
            RefreshClientDetailsLookups()
            ' ClientGUID may still hold the deleted GUID here, so the next line forces the
            ' controls off.
            LoadClientDetails(Guid.Empty)
            EnableControls(True)
        End If


    End Sub


#End Region

    ''' <summary>enables/disables all controls. Pass true if ClientGUID is known to be invalid even though it is not empty.</summary>
    ''' <remarks></remarks>
    Private Sub EnableControls(Optional ByVal ForceDisable As Boolean = False)
        If ForceDisable Then
            _clientGUIDIsValid = False
        Else
            ' A client counts as valid whenever its GUID is non-empty, unless ForceDisable
            ' overrides that.
            _clientGUIDIsValid = (ClientGUID <> Guid.Empty)
        End If
        cControl.Enabled = _clientGUIDIsValid
        barbtnitmSave.Enabled = _clientGUIDIsValid
        btnSendSMS.Enabled = _clientGUIDIsValid

        ' The genogram button needs both the executable in the application's startup folder and a
        ' valid client.
        If File.Exists(String.Format("{0}\FamilyShow.exe", Application.StartupPath)) = False Or _clientGUIDIsValid = False Then
            bbiGenogram.Enabled = False
        Else
            bbiGenogram.Enabled = True
        End If

        ' permissions

        cControl.btnGenerateSLK.Enabled = PermissionsManager.HasPermission(PermissionName.ClaimsMedicare)

    End Sub

    Private Sub barsubitmCustomise_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barsubitmCustomise.ItemClick

        cControl.ShowCustomiseForm()

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Ctrl+S is caught at form level and returns True, so the focused control does not also
        ' handle the key.
        If keyData = (Keys.Control Or Keys.S) Then
            SaveClient(False, False)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub ShowSavePopup() Handles cControl.ClientSaveSuccessful
        ' The save button's caption shows the time of the last successful save reported by
        ' ClientView.
        barbtnitmSave.Caption = "Last Save (" & Format(DateTime.Now, "h:mm:ss tt") & ")"
    End Sub

    Private Sub barbtnitmAuditLog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmAuditLog.ItemClick
        ' The audit log opens modally for the current client's GUID and name.
        Dim AL As Form = New AuditLog(ClientGUID, ClientName)
        AL.StartPosition = FormStartPosition.CenterScreen
        AL.ShowDialog()
    End Sub

    Public Sub PopulateLetterTemplates()
        'remove any previous bar items
        For i As Integer = (barSubItemDocumentPrint.ItemLinks.Count - 1) To 0 Step -1
            ' Links are removed from the end backwards, so each removal leaves the indexes still
            ' to be visited unchanged.
            barSubItemDocumentPrint.ItemLinks.Remove(barSubItemDocumentPrint.ItemLinks.Item(i))
        Next

        Dim location As String = My.Application.MPS.TemplateLocation
        ' An empty location shows a notice and leaves the letter menu empty.
        If location = String.Empty Then
            XtraMessageBox.Show("Letter Template location not set - Please select the location of your vellaLix Letter Templates in the Options window", "Template Location not set", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            For Each pathFile As String In Directory.GetFiles(location, "*.*", SearchOption.TopDirectoryOnly)
                ' Only top-level .doc and .docx files become buttons; both suffixes are tested
                ' because ".doc" does not match ".docx".
                If pathFile.EndsWith(".doc", StringComparison.OrdinalIgnoreCase) Or pathFile.EndsWith(".docx", StringComparison.OrdinalIgnoreCase) Then
                    'load template button
                    Dim strFileNameOnly As String = Path.GetFileNameWithoutExtension(pathFile)
                    Dim barbtnitmStandardLetter As New BarButtonItem

                    With barbtnitmStandardLetter
                        ' The caption is the file name without its extension, which the click
                        ' handler later passes on as the template name.
                        .Caption = strFileNameOnly
                        .Name = strFileNameOnly
                        ' The icon is chosen by an exact, case-sensitive file name match; any
                        ' other name gets the generic document icon.
                        Select Case strFileNameOnly
                            Case "Appointment Letter"
                                .Glyph = My.Resources.document_clock_16
                                .LargeGlyph = My.Resources.document_clock_24
                            Case "Meal Plan"
                                .Glyph = My.Resources.black_folder_16
                                .LargeGlyph = My.Resources.black_folder_24
                            Case "Action Plan"
                                .Glyph = My.Resources.folder_next_16
                                .LargeGlyph = My.Resources.folder_next_24
                            Case "Intro Letter"
                                .Glyph = My.Resources.conciliation_info_16
                                .LargeGlyph = My.Resources.conciliation_info_24
                            Case "Doctors Letter"
                                .Glyph = My.Resources.nurse_write_16
                                .LargeGlyph = My.Resources.nurse_write_24
                            Case Else
                                .Glyph = My.Resources.document_write_16
                                .LargeGlyph = My.Resources.document_write_24

                        End Select

                    End With
                    barSubItemDocumentPrint.ItemLinks.Add(barbtnitmStandardLetter)
                    AddHandler barbtnitmStandardLetter.ItemClick, AddressOf navbaritmStandardLetter_LinkClicked
                End If
            Next
        End If




    End Sub

    Private Sub navbaritmStandardLetter_LinkClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        ' Letter generation is handed to MainForm with this button's caption and the current
        ' client.
        CType(My.Application.OpenForms("MainForm"), MainForm).GetLetter(e.Item.Caption, Me.ClientGUID, False)
    End Sub

    Private Sub barbtnitmSpellCheck_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSpellCheck.ItemClick
        Try
            ' A NullReferenceException during the spell check is ignored.
            cControl.SpellChecker1.CheckContainer(cControl)
        Catch ex As NullReferenceException
            'do nothing
        End Try

    End Sub
    Private Sub FirstNameLastNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FirstNameLastNameToolStripMenuItem.Click
        ' These menu choices change the order for this session only; LoadClients applies the
        ' stored preference again on the next reload.
        SetClientSortOrder(False)


    End Sub

    Private Sub LastNameFirstNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LastNameFirstNameToolStripMenuItem.Click
        SetClientSortOrder(True)
    End Sub

    Private Sub ClientForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' The checkbox starts from ClientView's current check-as-you-type setting.
        chkCheckAsYouType.EditValue = cControl._checkAsYouType

        AddHandler chkCheckAsYouType.EditValueChanged, AddressOf chkCheckAsYouType_EditValueChanged

    End Sub

    Private Sub barbtnItmPrintHistory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnItmPrintHistory.ItemClick
        'print client history
        cControl.PrintClientHistory()
    End Sub

    Private Sub barbtnitmPrintConsultations_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmPrintConsultations.ItemClick
        'print consultation notes
        cControl.PrintConsultationNotes()
    End Sub

    Private Sub barbtnitmPrintClientDetails_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmPrintClientDetails.ItemClick
        'print client details
        cControl.PrintClientDetails()
    End Sub

    Private Sub ddClient_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ddClient.ButtonClick
        ' Only the lookup button at index 1 reloads the list; other buttons are left to the
        ' editor.
        If e.Button.Index = 1 Then
            'refresh Client List
            RefreshClientDetailsLookups()
        End If
    End Sub

    Private Sub bbiGenogram_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiGenogram.ItemClick
        ' Launches only when EnableControls last judged the GUID valid.
        If Me._clientGUIDIsValid Then
            ' The client is read with a fresh UnitOfWork on the default data layer.
            Dim selectedClient As Client = New UnitOfWork(XpoDefault.DataLayer).FindObject(Of Client)(CriteriaOperator.Parse("ClientGUID = ?", _clientGUID))
            If IsNothing(selectedClient) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Cannot load selected client's genealogy data.", "Missing Data", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If String.IsNullOrEmpty(My.Application.MPS.LocalDocumentFolder) Or Directory.Exists(My.Application.MPS.LocalDocumentFolder) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Unable to find genealogy data location. Please contact your administrator to verify your settings.", "Data location not set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Genogram
            Dim pathFamilyXfile As String = String.Format("{0}\{1}\client.familyx", My.Application.MPS.LocalDocumentFolder, selectedClient.ClientGUID)
            'quotes in names would break out of the quoted arguments
            Dim safeFirstName As String = If(selectedClient.FirstName, "").Replace("""", "")
            Dim safeLastName As String = If(selectedClient.LastName, "").Replace("""", "")
            ' The date of birth uses the current culture's short date format, and the GUID is
            ' passed both in the file path and on its own.
            Dim Args As String = String.Format("/F ""{0}"" /CF ""{1}"" /CL ""{2}"" /CB ""{3}"" /CG ""{4}"" /G ""{5}""", pathFamilyXfile, safeFirstName, safeLastName, selectedClient.DateOfBirth.ToShortDateString, selectedClient.Gender, selectedClient.ClientGUID)
            ' The executable is started by file name alone, whereas the check that enables the
            ' button looks in the startup folder.
            Diagnostics.Process.Start("FamilyShow.exe", Args)
        End If
    End Sub

    Private Sub barbtnitmInvoices_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmInvoices.ItemClick
        If Not IsNothing(Me.ClientGUID) Then
            Dim InvGuid As Guid = Guid.Empty
            ' The invoice form is used only if ClientView holds a loaded client and MainForm's
            ' GetInvoiceView returns True; it is then given this client's ledger record and
            ' activated.
            If InvGuid.Equals(Me.ClientGUID) = False AndAlso cControl.Client IsNot Nothing Then
                If CType(My.Application.OpenForms("MainForm"), MainForm).GetInvoiceView Then
                    CType(My.Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm).LoadGLRecord(Me.ClientGUID, Nothing, TransactionType.Client)
                    CType(My.Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm).Activate()
                End If
            End If
        End If
    End Sub

    Private Sub btnSendSMS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSendSMS.ItemClick
        ' The SMS dialog gets the client's GUID and name and is disposed when it closes.
        Using s As New SMSSingle(Me.ClientGUID, Nothing, Nothing, Me.ClientName)
            s.ShowDialog()
        End Using
        ' Nothing becomes Guid.Empty for a Guid, so the next read of ClientGUID takes the editor's
        ' current value.
        Me.ClientGUID = Nothing
    End Sub

    Private Sub barbtnitmClientSearch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmClientSearch.ItemClick
        ' Client search is delegated to MainForm.
        CType(My.Application.OpenForms("MainForm"), MainForm).FindClient()
    End Sub
End Class
End Namespace
