' Ribbon menu handlers on the main MDI form open client, letter-template, reminder, options and
' maintenance windows as MDI children. Where they can, they reuse an open window, found by form
' name, caption or client GUID. The letter paths share the frmActiveEditor field: GetLetter picks
' or creates an editor, stores it there and then loads the template through it. Location handling
' keeps the lookup editor's colour and MPS.UserCurrentLocation in step with _locationList. Sync
' actions go through SyncGroup, and the appointment rebuild polls SyncInProgress between steps.
' Alert handlers acknowledge the notification held in _NotificationID and then resync or reload
' notes.
Option Strict On

Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports MYOB.AccountRight.SDK.Services.GeneralLedger
Imports vellaLix.MPPresenter
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraCharts
Imports MPGCal
Imports TelriRa
Imports DevExpress.XtraEditors
Imports My.MyApplication
Namespace vellaLix.UI
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements MPPresenter.IMain, MPSync.ISyncView, IGCal, ITyro


#Region "Main Form Declarations and Properties"
#End Region

#Region "Private Variables and Properties"

#End Region

#Region "Form, Menu, Toolbar Control"
#Region "Helpers"


#End Region

#Region "Form Control"
#Region "Menu Actions"
    ''' <summary>
    ''' Starts an email for the client shown in an open ClientForm, found by name in OpenForms and
    ''' read through GetClientForm's cControl; with no client form open the email starts with no
    ''' client.
    ''' </summary>
    Private Sub barbtnitmClientEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClientEmail.ItemClick
        Dim contact As New ClientContact
        If Not IsNothing(CType(My.Application.OpenForms.Item("ClientForm"), ClientForm)) Then
            contact.AddEmail(GetClientForm.cControl.ClientGUID)
        Else
            contact.AddEmail(Nothing)
        End If
        contact = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as the email handler; with no client form open the call is processed with
    ''' Nothing and an empty name.
    ''' </summary>
    Private Sub barbtnitmClientPhoneCall_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClientPhoneCall.ItemClick
        Dim contact As New ClientContact
        If Not IsNothing(CType(My.Application.OpenForms.Item("ClientForm"), ClientForm)) Then
            contact.ProcessPhoneCall(GetClientForm.cControl.ClientGUID, GetClientForm.cControl.ClientFullName)
        Else
            contact.ProcessPhoneCall(Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Goes through the reuse path of GetClientView with Guid.Empty rather than a chosen client;
    ''' with no client window open a new ClientForm is created.
    ''' </summary>
    Private Sub barbtnitmClients_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClients.ItemClick
        GetClientView(Guid.Empty)
    End Sub

    Private Sub barbtnitmFindClient_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmFindClient.ItemClick
        FindClient()
    End Sub


    Private Sub barbtnitmFullClientExport_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmFullClientExport.ItemClick
        GetFullClientList()
    End Sub

    ''' <summary>
    ''' One handler serves both the new-client and new-patient items.
    ''' </summary>
    Private Sub barbtnitmMenuNewClient_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmNewClient.ItemClick, barbtnitmMenuNewPatient.ItemClick
        CreateNewClient()
    End Sub

    Private Sub barbtnitmMergeClientRecords_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmMergeClientRecords.ItemClick
        ' When PermittedToRun returns False the merge dialog is never created.
        If PermittedToRun(ApplicationObjectsEnum.AdminMergeClients, False) = False Then
            Exit Sub
        End If
        Using frmView As New ClientMergeView
            frmView.StartPosition = FormStartPosition.CenterScreen
            frmView.ShowDialog()
        End Using

    End Sub

    Private Sub barbtnitmNewClientWindow_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmNewClientWindow.ItemClick
        ' Nothing passed for a Guid parameter becomes Guid.Empty in VB, and newWindow True forces
        ' a fresh ClientForm instead of reusing one.
        GetClientView(Nothing, True)
    End Sub

#Region "New Client"
    ''' <summary>
    ''' Shows the new-client dialog modally; only on OK is the new GUID read, under a wait cursor
    ''' restored in Finally. The user is then asked whether to open the record, with No as the
    ''' default button.
    ''' </summary>
    Private Sub CreateNewClient()
        Using newClient As New ClientNew
            newClient.StartPosition = FormStartPosition.CenterScreen
            If newClient.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim clientGuid As Guid
                Dim cr = System.Windows.Forms.Cursor.Current
                Try
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    clientGuid = newClient.ClientGUID
                Finally
                    System.Windows.Forms.Cursor.Current = cr
                End Try

                If XtraMessageBox.Show("Open Client Record now?", "New Client", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    GetClientView(clientGuid)
                End If
            End If
        End Using

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Owned by the main form so the modal search stays above it; the Using block disposes it when
    ''' the dialog closes.
    ''' </summary>
    Protected Friend Sub FindClient()
        Using FoundClient As New ClientSearch
            FoundClient.Owner = Me
            FoundClient.StartPosition = FormStartPosition.CenterScreen
            FoundClient.ShowDialog()
        End Using

    End Sub
    ''' <summary>
    ''' If the passed form is already open then bring it to the front else open a new client window.
    ''' </summary>
    ''' <param name="Client"></param>
    ''' <returns></returns>
    Public Function GetNextClientForm(ByVal Client As Guid) As ClientForm
        Dim nextForm As ClientForm = Nothing

        ' With no form named ClientForm open, Nothing is returned at once.
        If IsNothing(My.Application.OpenForms.Item("ClientForm")) Then Return nextForm
        ' First pass: a ClientForm already showing the requested GUID is returned, so the same
        ' client is not opened in a second window through this path.
        For Each f As Form In My.Application.OpenForms
            If f.Name = "ClientForm" Then
                If CType(f, ClientForm).ClientGUID = Client Then
                    Return CType(f, ClientForm)
                End If
            End If
        Next
        ' Second pass: falls back to the first open form captioned 'No Client Selected', cast to
        ' ClientForm. If neither pass matches, Nothing is returned and GetClientView falls back to
        ' the first ClientForm found by name.
        For Each f As Form In My.Application.OpenForms
            If f.Text = "No Client Selected" Then
                nextForm = CType(f, ClientForm)
                Exit For
            End If
        Next
        Return nextForm
    End Function

    ''' <summary>
    ''' Every branch ends with the window parented to the open MainForm, loaded with clientGUID,
    ''' shown and brought to front. The wait dialog is shown before this work and hidden after it.
    ''' </summary>
    Friend Sub GetClientView(clientGUID As Guid, Optional newWindow As Boolean = False)
        'bring the client record window to the front OR create a new client window and show it.
        Dim st As DateTime = Now
        Dim cr = System.Windows.Forms.Cursor.Current
        ShowNewWaitDialog("Loading Client data...")
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' With newWindow False the window is chosen in this order: no ClientForm open gives a
            ' new one; otherwise a window already showing this client; then a 'No Client Selected'
            ' window; then the first ClientForm by name.
            Select Case newWindow
                Case False
                    Dim cControlWindow As ClientForm
                    If IsNothing(My.Application.OpenForms.Item("ClientForm")) Then
                        'try to open the next window without an existing Client window
                        cControlWindow = New ClientForm
                    Else
                        'Try to switch to or open a new client window
                        cControlWindow = GetNextClientForm(clientGUID)
                        'if it fails it will be because a client window is already open.
                        'Find that form and use it for the selected client.
                        If IsNothing(cControlWindow) Then
                            'send back the first cclientForm Window found
                            cControlWindow = CType(My.Application.OpenForms.Item("ClientForm"), ClientForm)
                            ' Only a window reused by name gets LoadClients before its details are
                            ' replaced with the new client.
                            cControlWindow.LoadClients()
                        End If
                    End If
                    ' The parent is looked up by name in OpenForms, so the child attaches to
                    ' whichever MainForm instance is open.
                    cControlWindow.MdiParent = CType(My.Application.OpenForms.Item("MainForm"), MainForm)
                    With cControlWindow
                        .Show()
                        .LoadClientDetails(clientGUID)
                        .Visible = True
                        .BringToFront()
                    End With

                ' With newWindow True a new ClientForm is always built; it starts hidden, so its
                ' details load before it is made visible and shown.
                Case True
                    ' Always open a new window
                    Dim cControlWindow As New ClientForm
                    cControlWindow.MdiParent = CType(My.Application.OpenForms.Item("MainForm"), MainForm)
                    If Not cControlWindow.Visible Then
                        cControlWindow.LoadClientDetails(clientGUID)
                        cControlWindow.Visible = True
                    End If
                    cControlWindow.Show()
                    cControlWindow.BringToFront()
                    cControlWindow = Nothing
            End Select
        Finally
            System.Windows.Forms.Cursor.Current = cr
        End Try
        HideNewWaitDialog()
        Dim clientDiff As Double = DateDiff(DateInterval.Second, st, Now)

    End Sub

    ''' <summary>
    ''' Each click creates another TemplateEditorDX child, with no check for an open editor as the
    ''' letter paths below make.
    ''' </summary>
    Private Sub baritmTemplateEditorDX_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles baritmTemplateEditor.ItemClick
        Dim frm As New TemplateEditorDX
        frm.MdiParent = Me
        frm.Show()
    End Sub

#Region "Overloaded GetTemplateEditorWindow"
    ''' <summary>
    ''' Finds an open untitled editor by its 'New [Untitled]' caption, the same text IsBlankEditor
    ''' compares against.
    ''' </summary>
    Public Shared Function GetTemplateEditorWindow() As TemplateEditorDX
        Return GetTemplateEditorWindow("New [Untitled]")
    End Function
    Private Shared Function GetTemplateEditorWindow(ByVal TemplateName As String) As TemplateEditorDX
        For Each f As Form In My.Application.OpenForms
            ' Needs both the form name TemplateEditorDX and a caption containing the text, so a
            ' caption with extra characters, such as an appended '*', still matches. The first
            ' match in OpenForms order is returned, or Nothing.
            If f.Name.Equals("TemplateEditorDX") AndAlso f.Text.Contains(TemplateName) Then
                Return CType(f, TemplateEditorDX)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Instance shortcut: the Nothing ClientGUID becomes Guid.Empty, and this form is the parent.
    ''' </summary>
    Private Function GetLetterView(ByVal IsNewEditor As Boolean) As TemplateEditorDX
        Return GetLetterView(IsNewEditor, Nothing, Me, frmActiveEditor)
    End Function

    ''' <summary>
    ''' IsNewEditor True always builds a new 'Blank' editor for ClientGUID; False reuses an open
    ''' untitled editor and only builds one when none is found. Either way the editor becomes an MDI
    ''' child of TheParentForm and is shown and brought to front, with the cursor restored in
    ''' Finally.
    ''' </summary>
    Public Shared Function GetLetterView(ByVal IsNewEditor As Boolean, ByVal ClientGUID As Guid, ByVal TheParentForm As Form, ByVal ActiveEditorForm As TemplateEditorDX) As TemplateEditorDX
        Dim lView As TemplateEditorDX
        Dim cr = System.Windows.Forms.Cursor.Current
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            If IsNewEditor Then     'open a blank editor
                lView = New TemplateEditorDX("Blank", ClientGUID)
            Else
                lView = GetTemplateEditorWindow()
                If lView Is Nothing Then lView = New TemplateEditorDX("Blank", ClientGUID)
            End If
            ActiveEditorForm = lView
            lView.MdiParent = TheParentForm
            With lView
                .Show()
                .BringToFront()
            End With
        Finally
            System.Windows.Forms.Cursor.Current = cr
        End Try
        Return lView
    End Function
#End Region


    ''' <summary>
    ''' Always opens a new editor for the client and then loads the file into it; the two False
    ''' flags go to LoadFileMain unchanged.
    ''' </summary>
    Public Sub LoadLetter(fileToLoad As String, ClientGuid As Guid) Implements TelriRa.ITyro.LoadLetter
        Dim lView As TemplateEditorDX = GetLetterView(True, ClientGuid, Me, frmActiveEditor)
        lView.LoadFileMain(fileToLoad, False, False)
    End Sub

    ''' <summary>
    ''' The caption must equal the text exactly, so any extra character, such as the '*'
    ''' HasUnSavedChanges looks for, makes the editor not blank.
    ''' </summary>
    Public Function IsBlankEditor(ByVal TemplateForm As TemplateEditorDX) As Boolean
        Return TemplateForm.Text = "New [Untitled]"
    End Function

    ''' <summary>
    ''' Unsaved state is read from a '*' anywhere in the caption; a Nothing editor counts as having
    ''' no changes.
    ''' </summary>
    Private Function HasUnSavedChanges(ByVal TemplateEditor As TemplateEditorDX) As Boolean
        If TemplateEditor Is Nothing Then Return False Else Return TemplateEditor.Text.Contains("*")
    End Function

    ''' <summary>
    ''' Interface overload; the file is always loaded as a non-label document.
    ''' </summary>
    Public Overloads Sub GetLetter(ByVal FileName As String, clientGUID As Guid, ByVal IsReload As Boolean) Implements TelriRa.ITyro.GetLetter
        GetLetter(FileName, clientGUID, False, IsReload)
    End Sub
    ''' <summary>
    ''' Picks an editor, stores it in frmActiveEditor and then calls LoadTemplate with the
    ''' unsavedChanges flag. A reload skips the choice, reuses frmActiveEditor and always passes
    ''' unsavedChanges True, so frmActiveEditor must already be set before a reload.
    ''' </summary>
    Public Overloads Sub GetLetter(ByVal FileName As String, clientGUID As Guid, ByVal IsLabelDocument As Boolean, ByVal IsReload As Boolean)
        Dim unsavedChanges As Boolean = False
        Dim tmpTemplateForm As TemplateEditorDX
        If IsReload = False Then
            ' For 'Blank', an open untitled editor is reused and its unsaved state is passed on;
            ' otherwise a new blank editor is opened.
            If FileName = "Blank" Then 'creating a blank document
                tmpTemplateForm = GetTemplateEditorWindow()
                If tmpTemplateForm IsNot Nothing Then
                    If HasUnSavedChanges(tmpTemplateForm) Then unsavedChanges = True
                Else
                    tmpTemplateForm = GetLetterView(True)
                End If
            Else 'opening an actual file
                ' For a real file, an open untitled editor takes priority. Otherwise the active
                ' editor is reused, and a new one is opened when none exists.
                tmpTemplateForm = GetTemplateEditorWindow()
                If tmpTemplateForm Is Nothing Then  'nothing has been opened yet.
                    If frmActiveEditor Is Nothing Then
                        tmpTemplateForm = GetLetterView(True, clientGUID, Me, frmActiveEditor)
                    ElseIf HasUnSavedChanges(frmActiveEditor) Then
                        ' The active editor has unsaved changes. No loads into it with
                        ' unsavedChanges True, and Cancel leaves with nothing changed. Yes, or any
                        ' other result, opens a new window.
                        Dim dlgresult = XtraMessageBox.Show("Open in a new window?", _
                            "Unsaved changes detected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        If dlgresult = Windows.Forms.DialogResult.No Then
                            tmpTemplateForm = frmActiveEditor
                            unsavedChanges = True
                        ElseIf dlgresult = Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        Else
                            tmpTemplateForm = GetLetterView(True, clientGUID, Me, frmActiveEditor)
                        End If
                    Else
                        tmpTemplateForm = frmActiveEditor
                    End If
                Else
                    If HasUnSavedChanges(tmpTemplateForm) Then unsavedChanges = True
                End If
            End If
            ' The field must be set here because LoadTemplate and the show steps below act on
            ' frmActiveEditor, not on tmpTemplateForm.
            frmActiveEditor = tmpTemplateForm
        Else
            unsavedChanges = True
        End If
        ' Re-parenting and showing after LoadTemplate brings even a reused editor to the front
        ' with the new content.
        frmActiveEditor.LoadTemplate(FileName, unsavedChanges, IsLabelDocument, IsReload)

        With frmActiveEditor
            .MdiParent = Me
            .Show()
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Reuses an open untitled editor or opens a new blank one, then clears its text and document
    ''' variables and makes it editable.
    ''' </summary>
    Private Sub barbtnitmLetters_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmLetters.ItemClick
        frmActiveEditor = GetTemplateEditorWindow()
        If frmActiveEditor Is Nothing Then
            frmActiveEditor = GetLetterView(True)
        Else
            With frmActiveEditor
                .Show()
                .BringToFront()
            End With
        End If
        frmActiveEditor.RichEditControl.ResetText()
        frmActiveEditor.RichEditControl.Document.Variables.Clear()
        frmActiveEditor.RichEditControl.ReadOnly = False
    End Sub

    Private Sub barbtnitmReminders_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmReminders.ItemClick, barbtnitmRemindersSmall.ItemClick
        GetReminderView()
    End Sub
    Private Sub GetReminderView()
        Dim cr = System.Windows.Forms.Cursor.Current
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' My.Forms.Reminders is the default instance, so repeated clicks show the same
            ' Reminders form rather than a new one.
            Dim FoundForm As Reminders = My.Forms.Reminders
            FoundForm.MdiParent = Me
            With FoundForm
                .Show()
                .BringToFront()
            End With
        Finally
            System.Windows.Forms.Cursor.Current = cr
            ' Placed in Finally, so the credit warning check runs even if showing the form throws,
            ' after the cursor is restored.
            Reminders.StartUpCheckCreditWarning()
        End Try
    End Sub


    Public ReadOnly Property CountryCode As Integer Implements IMain.CountryCode
        Get
            Return CInt(_countryCode)
        End Get
    End Property

    ReadOnly Property PracticeName As String Implements IMain.PracticeName
        Get
            Return _practiceName
        End Get
    End Property


    Public ReadOnly Property UserID As Integer Implements IMain.UserID
        Get
            ' Read from the current user on each access, while PracticeName and UserName return
            ' stored fields.
            Return My.Application.CurrentUser.UserID
        End Get
    End Property

    Public ReadOnly Property UserName As String Implements IMain.UserName
        Get
            Return _userName

        End Get
    End Property

    ''' <summary>
    ''' The options dialog always opens on the General tab, and TopMost keeps it above other windows
    ''' while it is modal.
    ''' </summary>
    Private Sub GetOptionsView()
        Using OptionsWindow As New OptionsView(ApplicationEnums.OptionsTab.General)
            OptionsWindow.TopMost = True
            OptionsWindow.StartPosition = FormStartPosition.CenterScreen
            OptionsWindow.ShowDialog()
        End Using
    End Sub

    Private Sub OptionsView_Open(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnmnuOptions.ItemClick, barbtnitmOptions.ItemClick
        GetOptionsView()
    End Sub

    Private Sub barbtnitmMaintenance_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmMaintenance.ItemClick, barbtnitmDataMaintenance.ItemClick
        ' Only expands the data maintenance navigation group; no window is opened here.
        navgrpDataMaintenance.Expanded = True
    End Sub

    ''' <summary>
    ''' lTag must be Nothing or a Data.MaintenanceItems. Nothing exits, and any other type fails on
    ''' the cast. ReportsView entries also need ReportView permission. BaseMaintenance is shown
    ''' before SetControl, so the form exists when its content is set.
    ''' </summary>
    Private Sub GetMaintenanceView(Optional lTag As Object = Nothing)

        If IsNothing(lTag) Then
            Exit Sub
        End If
        If CType(lTag, Data.MaintenanceItems).AppComponent = "ReportsView" Then
            If PermittedToRun(ApplicationObjectsEnum.ReportView, False) = False Then
                Exit Sub
            End If
        End If
        With BaseMaintenance
            .MdiParent = Me
            .StartPosition = FormStartPosition.CenterScreen
            .Show()
            .SetControl(CType(lTag, Data.MaintenanceItems))
            .BringToFront()
        End With
    End Sub


#End Region
#End Region

#Region "Location"

    ''' <summary>
    ''' LocationColourUpdate runs first, so a blank EditValue is replaced with the default location
    ''' before the value is copied into MPS.UserCurrentLocation.
    ''' </summary>
    Private Sub baritmLocation_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LocationColourUpdate()
        MPS.UserCurrentLocation = CType(baritmLocation.EditValue, Integer)

    End Sub
    ''' <summary>
    ''' The setter rebinds the lookup editor: the Location text is displayed, LocationID is stored
    ''' as the value, and the header is hidden.
    ''' </summary>
    Public Property LocationList As DevExpress.Xpo.XPCollection(Of Data.Locations) Implements MPPresenter.IMain.LocationList
        Get
            Return _locationList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Locations))
            With LocationLookupEdit
                _locationList = value
                .DataSource = _locationList
                .DisplayMember = "Location"
                .ValueMember = "LocationID"
                .ShowHeader = False
            End With
        End Set
    End Property

    ''' <summary>
    ''' Looks up the selected ID in _locationList and paints the editor background with its
    ''' LocationColour, read as an ARGB integer. A null selection, or a lookup that raises
    ''' NullReferenceException, falls back to the first location; any other error leaves the colour
    ''' unchanged.
    ''' </summary>
    Private Sub LocationColourUpdate()
        Dim Colour As Integer
        Try
            If baritmLocation.EditValue Is Nothing Then
                SetDefaultLocation()
                Exit Sub

            End If
            Colour = CInt(_locationList.Lookup(CType(baritmLocation.EditValue, Integer)).LocationColour)
        Catch nEx As NullReferenceException
            'we have a blank record in list             
            SetDefaultLocation()
            Exit Sub
        Catch e As Exception
            Exit Sub
        End Try

        LocationLookupEdit.Appearance.BackColor = Color.FromArgb(Colour)
    End Sub

    Private Sub SetDefaultLocation()
        ' Item 0 must exist, so the list cannot be empty here. The recursive LocationColourUpdate
        ' call below does not take the Nothing branch again, because EditValue is now set.
        MPS.UserCurrentLocation = _locationList(0).LocationID
        baritmLocation.EditValue = MPS.UserCurrentLocation
        LocationColourUpdate()
    End Sub
    ''' <summary>
    ''' Recomputes the colour after the presenter refills the locations, so the editor matches the
    ''' current selection.
    ''' </summary>
    Public Sub UpdateLocations()
        presenter.FillLocations()
        LocationColourUpdate()
    End Sub

#End Region

#Region "Sync/Synchronise"

    Private Sub barbtnitmSynch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSync.ItemClick
        SyncAll()
    End Sub

    ''' <summary>
    ''' Invoke runs FileSyncCompletedAlert on the thread that owns the form and waits for it to
    ''' finish, so the alert and status caption are updated on that thread.
    ''' </summary>
    Private Sub SyncView_FileSyncCompleted(message As String, success As Boolean) Implements MPSync.ISyncView.FileSyncCompleted
        Dim d As New ShowFileSyncCompletedAlert(AddressOf Me.FileSyncCompletedAlert)
        Me.Invoke(d, message, success)
    End Sub

    Private Sub FileSyncCompletedAlert(message As String, success As Boolean)
        ShowAlertControl("Network File Sync - " & Now.ToString & "", message)
        statBarLeft.Caption = "Ready..."
    End Sub

    Public Sub SyncAll() Implements IGCal.SyncAll
        SyncGroup(MPSync.MPSync.ScopeGroup.syncAllGrp)
    End Sub

    ''' <summary>
    ''' In Online mode the current time is written as text to the status bar and to
    ''' My.Settings.LastSyncDateTime, and new appointments are checked. Other modes show the stored
    ''' text. Any exception is swallowed, which can leave the status bar unchanged.
    ''' </summary>
    Public Sub LastSynch()

        Try
            If My.Settings.Mode = "Online" Then
                Dim mydate As String = Date.Now.ToString
                statBarLastUpdate1.EditValue = "Last Sync: " & mydate
                My.Settings.LastSyncDateTime = mydate
                CheckForNewAppointments()
            Else
                statBarLastUpdate1.EditValue = "Last Sync: " & My.Settings.LastSyncDateTime
            End If
        Catch ex As Exception
            'probably has no appointments to sync.
        End Try
    End Sub

    Private Sub baritmSyncEverything_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles baritmSyncEverything.ItemClick
        SyncAll()
    End Sub

    Private Sub barbtnitmRecreateAppointments_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmRecreateAppointments.ItemClick
        RecreateAppointmentsTable()
    End Sub

    ''' <summary>
    ''' Runs only on a computer that syncs, is Online and is not the network server. After
    ''' confirmation: back up, close the appointment book and reminders, wait for a running sync,
    ''' sync pending changes, wait, delete the table, run InitialSynch again, wait, then reopen the
    ''' book.
    ''' </summary>
    Private Sub RecreateAppointmentsTable()

        If Not MPS.ComputerSyncs OrElse Not My.Settings.Mode = "Online" OrElse MPS.IsNetworkServer Then
            XtraMessageBox.Show("To recreate the Appointments table, this computer must be connected to your Network Server and cannot 'be' your Network Server", "Check failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If XtraMessageBox.Show("Delete and recreate your Appointment list?" & vbCrLf & vbCrLf & _
                               "This process deletes your Appointment list on your computer and downloads a fresh copy from the Server." & _
                               vbCrLf & vbCrLf & "Click OK to continue, Cancel to abort", "Recreate Appointment List", _
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            ShowNewWaitDialog("Backing up database before re-creation... please wait...")
            ' DoEvents lets the wait dialog paint before the backup starts.
            System.Windows.Forms.Application.DoEvents()
            BackupLocalOrNetworkDb(False, False, True)
            statusBarRight.Caption = "Ready..."
            System.Windows.Forms.Application.DoEvents()

            Dim cr = System.Windows.Forms.Cursor.Current
            Try
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                'close all open screens
                If Not IsNothing(My.Application.OpenForms.Item(AppointmentBookView.Name)) Then
                    My.Application.OpenForms.Item(AppointmentBookView.Name).Close()
                End If
                If Not IsNothing(My.Application.OpenForms.Item(Reminders.Name)) Then
                    My.Application.OpenForms.Item(Reminders.Name).Close()
                End If

                ShowNewWaitDialog("Waiting for current sync process to end...")
                ' SyncInProgress is polled with DoEvents so the UI keeps processing messages; the
                ' loop ends only when the flag turns False.
                While SyncInProgress
                    Threading.Thread.SpinWait(500)
                    System.Windows.Forms.Application.DoEvents()
                End While
                ShowNewWaitDialog("Synchronising any changes before re-creation...")
                statusBarRight.Caption = "Synchronising any changes before re-creation... please wait..."
                ' InitialSynch runs before the delete, so pending changes go out first, as the
                ' status text states.
                CType(My.Application.OpenForms.Item("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.InitialSynch)
                While SyncInProgress
                    Threading.Thread.SpinWait(500)
                    System.Windows.Forms.Application.DoEvents()
                End While
                Try
                    ' On failure the error is shown and the method exits. The inner Finally still
                    ' hides the wait dialog and restores the cursor, and the outer Finally does
                    ' the same again.
                    CalteBex.Config.DeleteAppointmentsTable()
                Catch ex As Exception
                    XtraMessageBox.Show("Error removing old tables" & vbCrLf & ex.Message, "Appointment List Re-creation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    HideNewWaitDialog()
                    System.Windows.Forms.Cursor.Current = cr
                End Try
                'sync all again to re-create the appointments
                CType(My.Application.OpenForms.Item("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.InitialSynch)
                'open appointment book again
                ShowNewWaitDialog("Recreating Appointment Book...")
                statusBarRight.Caption = "Recreating Appointment Book... please wait..."
                ' Longer spins while the table is rebuilt; the appointment book reopens only after
                ' SyncInProgress clears.
                While SyncInProgress
                    Threading.Thread.SpinWait(1000)
                    System.Windows.Forms.Application.DoEvents()
                End While
                HideNewWaitDialog()
                GetAppointmentBook()
                XtraMessageBox.Show("Process completed", "Appointment List Re-creation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                XtraMessageBox.Show("Error recreating Appointment Book" & vbCrLf & ex.Message, "Appointment List Re-creation", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                HideNewWaitDialog()
                System.Windows.Forms.Cursor.Current = cr
            End Try

        End If
    End Sub
#End Region

#Region "All Other Event Handlers"
    ''' <summary>
    ''' Computers that sync fetch notifications through SyncGroup; the others only reload notes in
    ''' the appointment book.
    ''' </summary>
    Private Sub SyncNotes()
        If MPS.ComputerSyncs Then
            SyncGroup(MPSync.MPSync.ScopeGroup.syncNotifications)
        Else
            LoadNotes()
        End If
    End Sub


    ''' <summary>
    ''' Runs on the worker thread and passes the balance to RunWorkerCompleted through the
    ''' _mysmsBalance field rather than e.Result.
    ''' </summary>
    Private Sub smsbgworker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles smsbgworker.DoWork
        Dim usms As New uSMS(New SMSHelper)
        _mysmsBalance = usms.GetSMSBalance
    End Sub

    Private Sub smsbgworker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles smsbgworker.RunWorkerCompleted
        ' When the balance is the text 'Not Available', SetSMSBalance is not called, so the
        ' displayed balance stays as it was.
        If _mysmsBalance <> "Not Available" Then
            SetSMSBalance(_mysmsBalance)
            Return
        End If
    End Sub


#End Region
#Region "Routines"

    ''' <summary>
    ''' Acts only while a notification is pending. _NotificationID is cleared after the update, so a
    ''' second call does nothing, for example from FormClosing after a button has already
    ''' acknowledged the notification.
    ''' </summary>
    Private Sub AcknowledgePopup(ByVal Discard As Boolean)
        'mark note as read only.  All other reminders will remain active
        If _NotificationID <> System.Guid.Empty Then
            presenter.UpdateNotification(_NotificationID, Discard)
            _NotificationID = System.Guid.Empty
            'don't load notes, just mark them as read and leave
            SyncNotes()
        End If

    End Sub
    ''' <summary>
    ''' Shared, so it works through the shared ApptBook and does nothing when no appointment book is
    ''' held.
    ''' </summary>
    Private Shared Sub LoadNotes()
        If Not IsNothing(ApptBook) Then
            ApptBook.LoadNotes()
        End If
    End Sub
    Private Sub AlertControl1_AlertClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles AlertControl1.AlertClick
        ' Comparing a Guid with Nothing tests for Guid.Empty, so a click with no pending
        ' notification does nothing.
        If _NotificationID = Nothing Then Exit Sub
        Using frm As New NewNoteView(_NotificationID, True)
            frm.ShowDialog()
        End Using
        ' The note dialog has closed at this point, so the notification is acknowledged without
        ' discard and notes are resynced.
        AcknowledgePopup(False)      'for the moment, we don't allow 'discard' by the user.
        _alertFormShowing = False
        SyncNotes()
    End Sub

    ''' <summary>
    ''' Marks an alert as showing. When the first alert button is hidden, the alert is placed at
    ''' half the form's width and height. The sound plays in the background only when enabled, a
    ''' path is set and the file exists.
    ''' </summary>
    Private Sub AlertControl1_BeforeFormShow(sender As Object, e As DevExpress.XtraBars.Alerter.AlertFormEventArgs) Handles AlertControl1.BeforeFormShow
        _alertFormShowing = True
        If AlertControl1.Buttons(0).Visible = False Then
            e.Location = New Point(CType(Size.Width / 2, Integer), CType(Size.Height / 2, Integer))
        End If
        If MPS.PlayNotificationSound AndAlso Not My.Application.MPS.NotificationSound = String.Empty Then
            If My.Computer.FileSystem.FileExists(MPS.NotificationSound) Then
                My.Computer.Audio.Play(MPS.NotificationSound, AudioPlayMode.Background)
            End If
        End If
    End Sub

    Private Sub AlertControl1_ButtonClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs) Handles AlertControl1.ButtonClick
        ' Button names are compared in lower case. After any button, including unlisted names,
        ' notes reload, the alert closes and notes resync.
        Select Case e.ButtonName.ToLower
            Case "alertbtnack"
                AcknowledgePopup(False)
            Case "alertbtnackdiscardall"
                If XtraMessageBox.Show("Acknowledge and Discard all outstanding popup messages?", "Acknowledge & Discard All", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    presenter.AcknowledgeAllNotifications(True)
                End If
            Case "alertbtnackdiscard"
                AcknowledgePopup(True)
            Case "alertbtnackall"
                If XtraMessageBox.Show("Acknowledge and Save all outstanding popup messages?", "Acknowledge & Save All", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    presenter.AcknowledgeAllNotifications(False)
                End If
        End Select
        LoadNotes()
        ' Closing the alert raises FormClosing, which calls AcknowledgePopup again; that call does
        ' nothing when a button case has already cleared _NotificationID.
        e.AlertForm.Close()
        _alertFormShowing = False
        SyncNotes()
    End Sub

    ''' <summary>
    ''' However the alert closes, the pending notification is acknowledged without discard and the
    ''' showing flag is reset.
    ''' </summary>
    Private Sub AlertControl1_FormClosing(sender As Object, e As DevExpress.XtraBars.Alerter.AlertFormClosingEventArgs) Handles AlertControl1.FormClosing
        AcknowledgePopup(False)
        _alertFormShowing = False
    End Sub


#End Region

End Class
End Namespace
