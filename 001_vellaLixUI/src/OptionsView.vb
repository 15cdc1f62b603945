' Hosts a tabbed set of option pages and creates each page's editor control lazily, the first time
' its tab is registered, so only visited pages load settings. Load sets up the presenter, shows or
' hides tabs by a registry check and permission checks, selects the starting tab and registers the
' appointment-book page. Each registered control is added to pageList, and OK and Apply walk that
' list through ApplyChanges, then refresh the appointment book, save settings through
' My.Application.MPS and ask the main form to sync the options group. OK and Cancel close and
' dispose the form, while Apply leaves it open.
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class OptionsView
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOptions


    ''' <summary>
    ''' Each of these fields holds the control for one tab and stays Nothing until Register first
    ''' runs for that tab. Register's non-Nothing test on the field is what stops a second control
    ''' from being created and added.
    ''' </summary>
    Private appointmentBookOptions As Options_AppointmentBook
    Private calendarOptions As Options_Calendars
    Private certificateOptions As Options_Certificates
    Private clientDetailsOptions As Options_ClientDetails
    Private databaseBackupOptions As Options_DatabaseBackup
    Private documentsOptions As Options_Documents
    Private errorOptions As Options_ErrorReporting
    Private invoiceOptions As Options_Invoices
    Private mailChimpOptions As Options_MailChimp
    Private finExportOptions As Options_FinExports
    Private outlookOptions As Options_Outlook
    Private practiceInfoOptions As Options_PracticeInformation
    Private remindersOptions As Options_Reminders
    Private secureMessagingOptions As Options_SecureMessaging
    Private systemOptions As Options_System
    Private tyroOptions As Options_Tyro
    Private usersOptions As Options_Users
    ''' <summary>
    ''' Holds the registered page controls in the order their tabs were first registered.
    ''' ApplyChanges reaches only the pages in this list, so a tab that was never opened is never
    ''' asked to apply anything.
    ''' </summary>
    Private pageList As New Generic.List(Of IOptionsBase)

    Private presenter As MPPresenter.OptionsPresenter
    ''' <summary>
    ''' Stored by the constructor and read only in Load, where it is used as the starting tab page
    ''' index.
    ''' </summary>
    Private InitialTab As ApplicationEnums.OptionsTab



    ''' <summary>
    ''' Only the tab images are set here. The header caption image is chosen separately in
    ''' SetTabControlHeader each time the selected page changes.
    ''' </summary>
    Public Sub New(Optional ByVal TabToOpen As ApplicationEnums.OptionsTab = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        Me.tbpPractice.Image = My.Resources.location_info_16
        Me.tbpUserAdmin.Image = My.Resources.user_config_16
        Me.tbpCalendars.Image = My.Resources.calendar_16
        Me.tbpApptPrefs.Image = My.Resources.calendar_month_16
        Me.tbpClientPrefs.Image = My.Resources.clients_16
        Me.tbpReminders.Image = My.Resources.time_frame_16
        Me.tbpInvoiceOptions.Image = My.Resources.taxes_16
        Me.tbpBackup.Image = My.Resources.backup_server_16
        Me.tbpErrorHandling.Image = My.Resources.spread_sheet_close_16
        Me.tbpOutlook.Image = My.Resources.OutlookExport_16
        Me.tbpLive.Image = My.Resources.network_ok_16
        Me.tbpDocuments.Image = My.Resources.document_16
        Me.tbpSecureMessaging.Image = My.Resources.mail_lock_16
        Me.tbpOfflineOnline.Image = My.Resources.network_monitor_16
        Me.tbpMailChimp.Image = My.Resources.MailChimp16
        Me.tbpTyro.Image = My.Resources.Tyro_logo_red_16x16
        Me.tbpCertificates.Image = My.Resources.Certificate_3
        Me.tbpFinExports.Image = My.Resources.exports_16
        Me.tbpSystem.Image = My.Resources.gear_16
        Me.InitialTab = TabToOpen

    End Sub

    ''' <summary>
    ''' The DesignMode guard keeps the designer from creating a presenter, reading the registry or
    ''' checking permissions.
    ''' </summary>
    Private Sub OptionsView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            'Set up Options Presenter
            Me.presenter = New MPPresenter.OptionsPresenter(Me)

            ' Starts False so the tab stays hidden when the key is missing. The Finally block sets
            ' the tab's visibility even when opening the key throws.
            Dim isOutlookInstalled As Boolean = False
            'Hiding Outlook page when Outlook is not installed.
            Try
                'To find if there is an install key present for outlook
                If My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\App Paths\OUTLOOK.EXE") IsNot Nothing Then
                    isOutlookInstalled = True
                End If
            Finally
                My.Computer.Registry.LocalMachine.Close()
                Me.tbpOutlook.PageVisible = isOutlookInstalled
            End Try

            'hide bp allied live options as this is being removed
            tbpLive.PageVisible = False

            ' MailChimp and FinExports visibility follow the current user's permissions 5004 and
            ' 1025, looked up through PermissionsManager.
            If PermissionsManager.HasPermission(5004) Then
                tbpMailChimp.PageVisible = True
            Else
                tbpMailChimp.PageVisible = False
            End If

            If PermissionsManager.HasPermission(1025) Then
                tbpFinExports.PageVisible = True
            Else
                tbpFinExports.PageVisible = False
            End If

            If PermissionsManager.HasPermission(1025) Then
                tbpFinExports.PageVisible = True
            Else
                tbpFinExports.PageVisible = False
            End If

            ' The enum value is used directly as a page index, so its values must match the order
            ' of the pages in tbcOptions. Changing the selected page raises SelectedPageChanged,
            ' which registers that page's control.
            If IsNothing(InitialTab) Then
                Me.tbcOptions.SelectedTabPageIndex = 0
            Else
                tbcOptions.SelectedTabPageIndex = InitialTab
            End If

            ' The appointment-book page is registered here whatever tab was selected above. If it
            ' is already registered, Register's field check makes this call do nothing.
            Register(tbpApptPrefs)
            Me.TopMost = False
            Me.BringToFront()
            'Setting minimum width and height to acceptable value.
            If Me.Size.Width < 785 OrElse Me.Size.Height < 740 Then
                Me.Size = New Size(785, 740)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form closes only when ApplyChanges returns True, so a validation or save error keeps it
    ''' open with the user's edits intact.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.ApplyChanges Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Me.ApplyChanges()
    End Sub

    ''' <summary>
    ''' Returns False without touching any page while the shared error provider holds errors.
    ''' Otherwise it runs these steps in order: apply every page, refresh the appointment book, save
    ''' settings, then sync. An exception at any step skips the remaining steps, shows its message
    ''' and returns False.
    ''' </summary>
    Private Function ApplyChanges() As Boolean
        Try
            If Me.OptionsErrorProvider.HasErrors Then
                Dim message = "Please correct all errors before Applying your changes. - Practice Options"
                XtraMessageBox.Show(message, "Practice Options", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Looks up the main form by the name "MainForm" among the open forms. If no open form
            ' has that name, the call on the result throws and ends in the Catch below.
            CType(My.Application.OpenForms.Item("MainForm"), MainForm).ShowNewWaitDialog("Saving options...")

            For Each p In pageList
                p.ApplyChanges()
            Next

            CType(My.Application.OpenForms.Item("MainForm"), MainForm).HideNewWaitDialog()
            ' Runs after the pages have applied, so the ruler is refreshed once per save.
            Me.UpdateAppointmentBook()

            My.Application.MPS.SaveSettings()

            CType(My.Application.OpenForms.Item("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.Options)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error saving settings", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' ApptBook is reached through MainForm rather than an instance and is Nothing when the
    ''' appointment book was not loaded. The check skips the refresh in that case.
    ''' </summary>
    Private Sub UpdateAppointmentBook()
        'Exit if appointment Book not loaded (ie Consultant without Calendar permission
        If Not IsNothing(MainForm.ApptBook) Then
            MainForm.ApptBook.SetRulerTimeInterval()
        End If
    End Sub


    ' Tab Pages
    ReadOnly Property ShowUserAdmin() As Boolean Implements IOptions.ShowUserAdmin
        Get
            ' Permission 5000 decides whether the presenter is told to show the
            ' user-administration page.
            Return PermissionsManager.HasPermission(5000)
        End Get
    End Property


    ''' <summary>
    ''' Updates the header first, then registers the page. Since Register creates each control only
    ''' once, returning to a tab keeps that tab's unsaved edits.
    ''' </summary>
    Private Sub tbcOptions_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tbcOptions.SelectedPageChanged
        Me.SetTabControlHeader(e.Page)
        Me.Register(e.Page)
    End Sub

    ''' <summary>
    ''' Matches on the page's Name. Pages without a Case here, such as tbpSystem or tbpTyro, leave
    ''' the previous caption image in place, but the caption text always follows the selected tab.
    ''' </summary>
    Private Sub SetTabControlHeader(ByVal tab As DevExpress.XtraTab.XtraTabPage)
        Select Case tab.Name
            Case tbpPractice.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.location_info_16
            Case tbpUserAdmin.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.user_config_16
            Case tbpCalendars.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.calendar_16
            Case tbpApptPrefs.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.calendar_month_16
            Case tbpClientPrefs.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.clients_16
            Case tbpReminders.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.time_frame_16
            Case tbpInvoiceOptions.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.taxes_16
            Case tbpBackup.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.backup_server_16
            Case tbpErrorHandling.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.spread_sheet_close_16
            Case tbpOutlook.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.OutlookExport_16
            Case tbpLive.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.network_ok_16
            Case tbpDocuments.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.document_16
            Case tbpSecureMessaging.Name
                Me.OptionsLayoutGroup.CaptionImage = My.Resources.mail_lock_16
        End Select

        Me.OptionsLayoutGroup.Text = tab.Text
    End Sub

    ''' <summary>
    ''' Picks the control for the page by its Name, or exits early if that page's field is already
    ''' set. Pages with no Case here, such as tbpOfflineOnline and tbpLive, exit through Case Else
    ''' and get no control. Invoice and secure-messaging options are given this form, FinExports is
    ''' given the shared MPS settings object, and Users is given the DesignMode flag.
    ''' </summary>
    Friend Sub Register(ByVal tabPage As DevExpress.XtraTab.XtraTabPage)
        Dim ctl As UserControl

        Select Case tabPage.Name
            Case tbpApptPrefs.Name
                If Not IsNothing(Me.appointmentBookOptions) Then Exit Sub
                Me.appointmentBookOptions = New Options_AppointmentBook
                ctl = Me.appointmentBookOptions

            Case tbpCalendars.Name
                If Not IsNothing(Me.calendarOptions) Then Exit Sub
                Me.calendarOptions = New Options_Calendars
                ctl = Me.calendarOptions

            Case tbpCertificates.Name
                If Not IsNothing(Me.certificateOptions) Then Exit Sub
                Me.certificateOptions = New Options_Certificates
                ctl = Me.certificateOptions

            Case tbpClientPrefs.Name
                If Not IsNothing(Me.clientDetailsOptions) Then Exit Sub
                Me.clientDetailsOptions = New Options_ClientDetails
                ctl = Me.clientDetailsOptions

            Case tbpBackup.Name
                If Not IsNothing(Me.databaseBackupOptions) Then Exit Sub
                Me.databaseBackupOptions = New Options_DatabaseBackup
                ctl = Me.databaseBackupOptions

            Case tbpDocuments.Name
                If Not IsNothing(Me.documentsOptions) Then Exit Sub
                Me.documentsOptions = New Options_Documents
                ctl = Me.documentsOptions

            Case tbpErrorHandling.Name
                If Not IsNothing(Me.errorOptions) Then Exit Sub
                Me.errorOptions = New Options_ErrorReporting
                ctl = Me.errorOptions

            Case tbpInvoiceOptions.Name
                If Not IsNothing(Me.invoiceOptions) Then Exit Sub
                Me.invoiceOptions = New Options_Invoices(Me)
                ctl = invoiceOptions

            Case tbpMailChimp.Name
                If Not IsNothing(Me.mailChimpOptions) Then Exit Sub
                Me.mailChimpOptions = New Options_MailChimp()
                ctl = mailChimpOptions

            Case tbpFinExports.Name
                If Not IsNothing(Me.finExportOptions) Then Exit Sub
                Me.finExportOptions = New Options_FinExports(My.Application.MPS)
                ctl = finExportOptions

            Case tbpOutlook.Name
                If Not IsNothing(Me.outlookOptions) Then Exit Sub
                Me.outlookOptions = New Options_Outlook()
                ctl = outlookOptions

            Case tbpPractice.Name
                If Not IsNothing(Me.practiceInfoOptions) Then Exit Sub
                Me.practiceInfoOptions = New Options_PracticeInformation()
                ctl = practiceInfoOptions

            Case tbpReminders.Name
                If Not IsNothing(Me.remindersOptions) Then Exit Sub
                Me.remindersOptions = New Options_Reminders()
                ctl = remindersOptions

            Case tbpSecureMessaging.Name
                If Not IsNothing(Me.secureMessagingOptions) Then Exit Sub
                Me.secureMessagingOptions = New Options_SecureMessaging(Me)
                ctl = secureMessagingOptions

            Case tbpSystem.Name
                If Not IsNothing(Me.systemOptions) Then Exit Sub
                Me.systemOptions = New Options_System()
                ctl = systemOptions

            Case tbpTyro.Name
                If Not IsNothing(Me.tyroOptions) Then Exit Sub
                Me.tyroOptions = New Options_Tyro()
                ctl = tyroOptions

            Case tbpUserAdmin.Name
                If Not IsNothing(Me.usersOptions) Then Exit Sub
                Me.usersOptions = New Options_Users(Me.DesignMode)
                ctl = usersOptions

            Case Else
                ctl = Nothing
                Exit Sub
        End Select

        ' The control is docked and added to the tab before LoadSettings runs. It joins pageList
        ' only after its settings load without error. The DirectCast means any control built here
        ' must implement IOptionsBase.
        If Not IsNothing(ctl) Then
            ctl.Dock = DockStyle.Fill
            tabPage.Controls.Add(ctl)
            DirectCast(ctl, IOptionsBase).LoadSettings()
            pageList.Add(TryCast(ctl, IOptionsBase))
        End If
    End Sub


End Class
End Namespace
