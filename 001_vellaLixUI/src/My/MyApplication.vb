' Runs the desktop application's startup and shutdown. Startup reads command-line switches into
' flags, loads the registry-backed settings object MPS, shows a splash form and checks the
' license. It then sets online or offline mode and prepares the local database: optional rebuild,
' data file copies, a version check against DBVersionMin that can launch an external updater, and
' an optional sync. Once the XPO data layer is configured, it fills the shared user and location
' lists and authenticates the user through the Windows login or a login form. Everything later
' relies on the shared MPS, CurrentUser, CurrentUserRole, Online and the shared unit of work, so
' the order of these steps matters. Unhandled exceptions are reported through Raygun, then the
' application shuts down.
Imports DevExpress.XtraSplashScreen
Imports System.ComponentModel
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports System.Text
Imports DevExpress.XtraBars.Controls
Imports System.IO
Imports vellaLix.Classes.Utilities
Imports System.Configuration
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.Docs
Imports DevExpress.Charts.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraSplashScreen.SplashScreenManager
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports System.CodeDom.Compiler
Imports Mindscape.Raygun4Net
Imports Mindscape.Raygun4Net.Messages
Imports System.Security.Permissions
Imports System.Security

Namespace My
Partial Class MyApplication
    Implements IDisposable

    ''' <summary>
    ''' Shared caches of user and location lists, bound to the shared Uow session. LoadUserLists
    ''' fills them during startup; the property getters below create most of them lazily when they
    ''' are still Nothing.
    ''' </summary>
    Private Shared _disabledUserList As XPCollection(Of Data.Users)
    Private Shared _practitionerList As XPCollection(Of Data.Users)
    Private Shared _activeUserList As XPCollection(Of Data.Users)
    Private Shared _fullUserList As XPView
    Private Shared _locationList As XPCollection(Of Data.Locations)

    ''' <summary>
    ''' Startup-only flags set by the /updated, /schemaupdate and /integrity switches and read near
    ''' the end of the Startup handler.
    ''' </summary>
    Dim _updated As Boolean = False
    Dim _schemaUpdate As Boolean = False
    Dim _integrity As Boolean = False

    ''' <summary>
    ''' Set only after authentication succeeds. The per-user folder, the schedule check, layout
    ''' reset, Raygun identity and the Shutdown handler all read CurrentUser.UserID or other
    ''' members, so they assume login has completed.
    ''' </summary>
    Public Shared CurrentUser As Data.Users
    Public Shared CurrentUserRole As Data.Role
    Dim frmSplash As vellaLix.UI.SplashScreen
    ''' <summary>
    ''' DBVersionMin is compared for exact equality with the local database version in DBUpdateLogic
    ''' and is also passed to the updater's argument builder.
    ''' </summary>
    Public Const DBVersionMin As Integer = 6000 ' This value should match that in the BPA_UPDATE database
    ''' <summary>
    ''' StartupSynchProcess sets this True and then busy-waits until some other code sets it back to
    ''' False.
    ''' </summary>
    Public Shared StartupSynch As Boolean
    ''' <summary>
    ''' Raised by the background network check once Online is known; SetSQLServerMode attaches the
    ''' main form's handler just before the check starts, and the completion handler detaches it
    ''' afterwards.
    ''' </summary>
    Public Shared Event NoteAndUpdateCheckCompleted()
    ''' <summary>
    ''' Created and loaded in Startup before almost anything else. The unhandled-exception handlers,
    ''' ReportException and most helpers read it without a Nothing check.
    ''' </summary>
    Public Shared MPS As MPPresenter.MPSettings

    ''' <summary>
    ''' Flags filled from command-line switches in Startup; each defaults to off, and a switch can
    ''' only turn it on.
    ''' </summary>
    Dim _recreateLocalDB As Boolean = False
    Dim _noBackup As Boolean = False
    Dim _forceSync As Boolean
    Public _log As Boolean = False
    Dim _clearLayouts As Boolean = False
    Public Shared logMailChimp As Boolean
    Public _trialMode As Boolean = False
    Public _exportClientDetailsLayout As Boolean = False
    Public _debugStartup As Boolean = False
    ''' <summary>
    ''' True means the network database is treated as reachable. SetMode writes it at startup and
    ''' the background worker writes it later; My.Settings.Mode mirrors it as "Online"/"Offline".
    ''' </summary>
    Public Shared Online As Boolean

    ''' <summary>
    ''' Declared with Auto, so the Unicode or ANSI entry point of the kernel32 function is picked by
    ''' the runtime; the caller supplies the StringBuilder buffer and its size.
    ''' </summary>
    Private Declare Auto Function GetShortPathName Lib "kernel32" (ByVal longPath As String, ByVal shortPath As StringBuilder, ByVal shortBufferSize As Integer) As Integer

    ''' <summary>
    ''' One shared client for every error report; its UserInfo is filled after login so later
    ''' reports carry the signed-in user.
    ''' </summary>
    Public Shared RayGun As RaygunClient = New RaygunClient("YOUR_RAYGUN_API_KEY")
    Public Shared SecureMessagingEnabled As Boolean = False
    Public Shared MedicareOnlineEnabled As Boolean = False
    Public Shared UseWindowsAuthentication As Boolean = False
    Public Shared logGCal As Boolean = False


    ''' <summary>
    ''' Handler for exceptions unhandled on any thread, registered at the very start of Startup. The
    ''' report is sent only when MPS.SendErrorReport is set, but the Finally block always shows the
    ''' message and shuts down, even if sending fails.
    ''' </summary>
    Private Shared Sub CurrentDomain_UnhandledException(sender As Object, e As UnhandledExceptionEventArgs)
        Try
            If MPS.SendErrorReport Then RayGun.Send(TryCast(e.ExceptionObject, Exception))
        Catch ex As Exception
            MsgBox("Error sending to Raygun" & ex.Message)
        Finally
            DevExpress.XtraEditors.XtraMessageBox.Show("Jallevio Allied has encountered an error and must shutdown." & vbCrLf & vbCrLf & TryCast(e.ExceptionObject, Exception).Message & vbCrLf & TryCast(e.ExceptionObject, Exception).StackTrace)
            ShutdownApplication()

        End Try
    End Sub

    ''' <summary>
    ''' Handler for exceptions that escape the WinForms message loop. It uses the same pattern as
    ''' the AppDomain handler: an optional synchronous Raygun send, then a forced message and
    ''' shutdown whatever the send result.
    ''' </summary>
    Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Try
            If MPS.SendErrorReport Then RayGun.Send(e.Exception)
        Catch ex As Exception
            MsgBox("Error sending to Raygun" & ex.Message)
        Finally

            DevExpress.XtraEditors.XtraMessageBox.Show("Jallevio Allied has encountered an error and must shutdown." & vbCrLf & vbCrLf & e.Exception.Message & vbCrLf & e.Exception.StackTrace)
            ShutdownApplication()

        End Try

    End Sub

    ''' <summary>
    ''' Sends without blocking the caller. Passing force True sends even when the user setting turns
    ''' error reports off. A failure to queue the send is shown in a message box and not rethrown.
    ''' </summary>
    Public Sub ReportException(exc As Exception, Optional force As Boolean = False)
        Try
            If MPS.SendErrorReport Or force Then RayGun.SendInBackground(exc)

        Catch ex As Exception
            MsgBox("Error sending to Raygun" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The order is significant. The settings file check runs before MPS loads, MPS loads before
    ''' anything reads it, the database version is checked before XPO is configured, and XPO is
    ''' configured before the user lists and login. Any failure sets e.Cancel and exits, which stops
    ''' the application before a main form appears.
    ''' </summary>
    Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup

        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException
        'Lets grab the registry location and version number for the rest of the code to use -  might want to change the flag type to something different
        For i As Integer = 0 To e.CommandLine.Count - 1
            ' Each argument is lowercased, so "/R" and "/r" match alike. The loop does not skip
            ' the value after /r, so that value is also tested against every case below; a value
            ' matching no case is simply ignored.
            Select Case e.CommandLine(i).ToLower
                Case "/r"
                    ' we need to read the next item -  if there aren't enough items then error and exit - 
                    '       else try to use the item to set the registry base.  test if the base + key exist - if it does save the setting as trhe last used regkey and save it. otherwise throw an error
                    If i + 1 >= e.CommandLine.Count Then
                        ' Example: with the single argument "/r", Count is 1 and i is 0, so 0 + 1
                        ' >= 1 and startup is cancelled here before the next argument is indexed.
                        DevExpress.XtraEditors.XtraMessageBox.Show("Registry location not set after the /r command line switch", "Startup failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit Sub
                    End If
                    ' RegistryBase returns False when the given location cannot be used, and
                    ' startup is cancelled.
                    If Not CalteBex.Config.RegistryBase(e.CommandLine(i + 1)) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Registry location not found : {0}", e.CommandLine(i + 1)), "Startup failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit Sub
                    End If
                Case "/recreate"
                    _recreateLocalDB = True
                Case "/nobackup"
                    _noBackup = True
                Case "/log", "/trace"
                    _log = True
                Case "/debug"
                    _debugStartup = True
                Case "/updated"
                    _updated = True
                Case "/trial"
                    _trialMode = True
                Case "/sync"
                    _forceSync = True
                Case "/mclog"
                    logMailChimp = True
                Case "/export"
                    _exportClientDetailsLayout = True
                Case "/gcallog"
                    logGCal = True
                Case "/resetlayouts"
                    _clearLayouts = True
                Case "/schemaupdate"
                    _schemaUpdate = True
                Case "/integrity"
                    _integrity = True
                ' Help is shown and startup cancelled at once, so any switches after "/?" are
                ' never processed.
                Case "/?", "?"
                    DevExpress.XtraEditors.XtraMessageBox.Show("Jallevio Allied Command Line Options" & vbCrLf _
                    & "-------------------------------" & vbCrLf _
                    & "/TRACE - Enable Tracing" & vbCrLf _
                    & "/DEBUG - Enable Debugging messageboxes " & vbCrLf _
                    & "/SYNC - Force database sync prior to getting to the login screen " & vbCrLf _
                    & "/MCLOG - Log Mailchimp process " & vbCrLf _
                    & "/GCALLOG - Log Google Calendar process " & vbCrLf _
                    & "/EXPORT - Export the Client Details Layout fields " & vbCrLf _
                    & "/RESETLAYOUTS - Clear all the stored screen layouts - excluding ClientDetailsLayout.xml " & vbCrLf _
                    & "/SCHEMAUPDATE - Checks the Database Schema and attempts to process updates " & vbCrLf _
                    & "/INTEGRITY - Checks the Database integrity " & vbCrLf _
                    & "/UPDATED - Application has been updated, launch the ""What's New"" web page" & vbCrLf _
                    & "/? - This screen :-)", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    e.Cancel = True
                    Exit Sub
            End Select
        Next

        ' Numbered message boxes under /debug mark how far startup got before a hang or crash.
        If _debugStartup Then MsgBox(1)

        ' Must run before MPS or anything else touches My.Settings. A corrupt user.config is
        ' deleted there and the process restarts instead of failing later.
        CheckIfSettingsFileIsAccessible()

        ' The debug flag is passed to the settings object so it can show its own diagnostic
        ' messages.
        MPS = New MPPresenter.MPSettings(_debugStartup)
        If _debugStartup Then MsgBox(2)

        ' When settings cannot be read, nothing else can start, so startup is cancelled before the
        ' splash appears.
        If Not MPS.LoadSettings Then
            MsgBox("Error starting Jallevio Allied - cannot load settings from Registry")
            e.Cancel = True
            Exit Sub
        End If

        'Set the logging flag for google calendar processing
        If My.Settings.GCalLog Then
            ' The saved GCalLog setting can turn Google Calendar logging on without the /gcallog
            ' switch; neither path ever turns it off.
            logGCal = True
        End If
        ' Low graphics mode switches off skins, animations and visual styles globally; otherwise
        ' ordinary visual styles are enabled.
        If MPS.LowGraphicsMode Then
            InitGlobalOptions()
        Else
            My.Application.EnableVisualStyles = True
        End If

        If _debugStartup Then MsgBox(3)

        '-------------------------------------------------------------------
        ' Startup Splash Screen and ensure it comes to the front
        '-------------------------------------------------------------------
        frmSplash = New vellaLix.UI.SplashScreen
        ' DoEvents lets the splash paint before the blocking license and database work that
        ' follows.
        frmSplash.Show()
        My.Application.DoEvents()

        If _debugStartup Then MsgBox(4)

        ' The splash is closed on failure, because it would otherwise stay open after the
        ' cancelled startup.
        If Not CheckLicense() Then
            frmSplash.Close()
            e.Cancel = True
            Exit Sub
        End If

        If _debugStartup Then MsgBox(5)
        frmSplash.BringToFront()
        My.Application.DoEvents()

        ' Records Online and My.Settings.Mode before the database steps, which can depend on
        ' network reachability.
        SetMode()

        If _debugStartup Then MsgBox(7)

        ' With /recreate, the local database is backed up first unless /nobackup is given. Any
        ' non-zero backup result cancels startup before the drop, so the data is not destroyed
        ' without a copy.
        If _recreateLocalDB Then
            If Not _noBackup Then
                If BackupLocalDatabase() <> 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            ' After the drop and create, a sync runs at once to repopulate the new empty database;
            ' a cancelled sync ends startup.
            CalteBex.Config.DropAndCreateLocalSQLDatabase(False)

            Dim CancelStartup As Boolean
            RunStartupSync(e, CancelStartup)
            If CancelStartup Then Exit Sub
        End If

        If _debugStartup Then MsgBox("7a - copy Medicare & HL7 Files")
        ' Runs before the database check so the shipped reference files exist in the user folder
        ' whatever the later steps decide.
        CopyMedicareAndHL7Files()

        If _debugStartup Then MsgBox(8)

        ' On False the database version is unusable or the upgrade failed, so startup is
        ' cancelled.
        If Not CheckIfDatabaseUpgradeRequiredAndProcess() Then
            My.Application.HideSplashScreen()
            e.Cancel = True
            Exit Sub
        End If

        If _debugStartup Then MsgBox(9)

        ' A marker file in the all-users application data folder requests one sync at the next
        ' startup. It is deleted after the sync; if the delete fails the error is swallowed and
        ' the sync simply runs again next time.
        Dim SyncFilename As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "MPSync.txt")

        If _forceSync OrElse My.Computer.FileSystem.FileExists(SyncFilename) Then
            Dim CancelStartup As Boolean
            RunStartupSync(e, CancelStartup)
            If CancelStartup Then Exit Sub
            Try
                IO.File.Delete(SyncFilename)
            Catch ex As Exception
            End Try
        End If

        If _debugStartup Then MsgBox(10)
        ' Integrity check failures are shown only in debug mode, and startup carries on either
        ' way.
        Try
            If _integrity Then RunReferentialIntegrity()
        Catch ex As Exception
            If _debugStartup Then MsgBox(ex.Message)
        End Try

        If _debugStartup Then MsgBox(13)

        ' XPO needs its default data layer before LoadUserLists builds any XPCollection, so a
        ' non-zero result cancels startup here.
        If SetXPODefaults() <> 0 Then
            frmSplash.Close()
            e.Cancel = True
            Exit Sub
        End If

        ' Rebuilds the shared Uow and all user and location lists; the Windows login loop below
        ' reads ActiveUserList from it.
        LoadUserLists()

        ' Created up front but shown only when Windows authentication is off.
        Dim f As New LoginForm
        Dim Authenticated As Boolean = False
        If _debugStartup Then MsgBox(10)

        ' Login needs the local database, so an unreachable database ends startup with an error.
        If CalteBex.Config.canConnectToLocalDatabase Then
            If _debugStartup Then MsgBox(11)


            Dim UserNotInListMessage As String = My.Resources.UserRoleNotSetInDatabase

            ' The comparison with "Windows" is exact and case-sensitive; a missing option returns
            ' "", which selects the login form.
            UseWindowsAuthentication = CalteBex.Config.getDBOptionValue("AuthenticationMethod", "") = "Windows"
            Select Case UseWindowsAuthentication
                Case True
                    Dim CurrentLogin As String = Environment.UserName
                    ' Only enabled users are searched, and the logon names are compared without
                    ' regard to case. Users with no WindowsUserLogon are skipped, and the first
                    ' match wins and ends the loop.
                    For Each u In ActiveUserList
                        If Not IsNothing(u.WindowsUserLogon) Then
                            If CurrentLogin.ToLower.Equals(u.WindowsUserLogon.ToLower) Then
                                CurrentUser = u
                                Data.PermissionsManager.CurrentUser = u

                                ' The role is read through the shared Uow by the user's RoleID; a
                                ' user whose role row is missing cannot start the application.
                                CurrentUserRole = MyApplication.Uow.GetObjectByKey(Of Data.Role)(CurrentUser.RoleID)
                                If IsNothing(CurrentUserRole) Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("The login {0} has not been assigned a valid Role.{1}Please advise your System Admin or Jallevio Allied Support of this, Thank you.", CurrentUser.UserFirstLastName, vbCrLf), UserNotInListMessage, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    frmSplash.Close()
                                    e.Cancel = True
                                    Exit Sub
                                End If

                                Authenticated = True
                                Exit For
                            End If
                        End If
                    Next

                    ' No enabled user's Windows logon matched the current Windows user name.
                    If Not Authenticated Then
                        SendSplashToBack()
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("The login {0} has Not yet been added To the list Of Users And cannot access the system.{1}Please advise your Manager Of this, Thank you.", Environment.UserName, vbCrLf), "User Not found In database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        frmSplash.Close()
                        e.Cancel = True
                        Exit Sub
                    End If
                Case False
                    Try

                        ' The splash loses TopMost first, so the modal login form is not hidden
                        ' behind it.
                        SendSplashToBack()
                        ' Cancelling the dialog, or closing it without authenticating, ends
                        ' startup.
                        If f.ShowDialog = DialogResult.Cancel Then
                            frmSplash.Close()
                            e.Cancel = True
                            Exit Sub
                        End If

                        If Not f.Authenticated Then
                            ' Quit the application
                            frmSplash.Close()
                            e.Cancel = True
                            Exit Sub
                        Else
                            CurrentUser = f.UserSelected
                            Data.PermissionsManager.CurrentUser = CurrentUser
                            CurrentUserRole = MyApplication.Uow.GetObjectByKey(Of Data.Role)(CurrentUser.RoleID)
                            If IsNothing(CurrentUserRole) Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("The login {0} has not been assigned a valid Role.{1}Please advise your System Admin or Jallevio Allied Support of this, Thank you.", CurrentUser.UserFirstLastName, vbCrLf), UserNotInListMessage, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                frmSplash.Close()
                                e.Cancel = True
                                Exit Sub
                            End If

                            Authenticated = True
                        End If
                    Catch exX As Exception
                        ' Any exception during form login or role lookup is shown and ends
                        ' startup.
                        SendSplashToBack()
                        DevExpress.XtraEditors.XtraMessageBox.Show(exX.Message, "Application Startup")
                        frmSplash.Close()
                        e.Cancel = True
                        Exit Sub
                    End Try
            End Select

        Else
            MessageBox.Show("Network Computer - Unable to connect to your Network database." & vbNewLine &
            "Please check that your computer is connected to your Network and that the Database server is operational", "Database not contactable", MessageBoxButtons.OK, MessageBoxIcon.Error)
            frmSplash.Close()
            e.Cancel = True
            Exit Sub
        End If
        If _debugStartup Then MsgBox(16)

        '-------------------------------------------------------------------
        ' Store most recent user so we can check if licensed again
        '-------------------------------------------------------------------
        My.Settings.LastUser = CurrentUser.UserID
        My.Settings.Reload()

        ' Setup Folders for storage (if needed and we have a folder for the user)
        Dim sPath As String = IO.Path.Combine(MPS.UserFiles, CurrentUser.UserID.ToString)
        ' Each user gets a folder under MPS.UserFiles named by their UserID; it is created only if
        ' missing.
        If Not My.Computer.FileSystem.DirectoryExists(sPath) Then My.Computer.FileSystem.CreateDirectory(sPath)

        '----------------------------------------------------------------------------------------------------
        ' Make sure the spell check working dictionary folder is set and exists
        '----------------------------------------------------------------------------------------------------

        If _debugStartup Then MsgBox(17)
        ' Example: if DictionaryLocation is empty or points to a folder that no longer exists, it
        ' becomes UserFiles\Dict. The new value is written both to MPS and to the registry, so the
        ' fallback is remembered.
        Dim sWorkingDictionaryFolder As String = MPS.DictionaryLocation
        If sWorkingDictionaryFolder = "" OrElse Not My.Computer.FileSystem.DirectoryExists(sWorkingDictionaryFolder) Then
            sWorkingDictionaryFolder = IO.Path.Combine(MPS.UserFiles, "Dict")
            MPS.DictionaryLocation = sWorkingDictionaryFolder
            vellaLix.MPPresenter.MPSettings.SetRegistryValue("DictionaryLocation", sWorkingDictionaryFolder)
        End If
        If _debugStartup Then MsgBox(19)
        ' Gives a new user a default schedule entry if they have none.
        CheckInitialSchedule()
        If _debugStartup Then MsgBox(20)
        My.Settings.Save()
        If _debugStartup Then MsgBox(21)
        ' Layout reset needs CurrentUser, so it can only run after login.
        If _clearLayouts Then ResetLayouts()
        If _debugStartup Then MsgBox(22)
        ' /updated opens the release notes page in the default browser; failure to launch is
        ' ignored.
        If _updated Then
            Try
                Process.Start("https://www.vendor.example/WhatsNew")
            Catch ex As Exception
            End Try
        End If

        ' Identifies the signed-in user on all later Raygun reports by email address and names.
        Dim msg As RaygunIdentifierMessage = New RaygunIdentifierMessage(CurrentUser.UserEmailAddress) With {
                    .FullName = CurrentUser.UserFirstLastName,
                    .FirstName = CurrentUser.UserFirstName,
                    .IsAnonymous = False
                }
        RayGun.UserInfo = msg

        ' A separate unit of work stamps the login time, so the commit does not also commit
        ' pending changes in the shared Uow.
        Dim uow As UnitOfWork = New UnitOfWork
        uow.GetObjectByKey(Of Data.Users)(CurrentUser.UserID).LastLoggedOn = Date.Now
        uow.CommitChanges()
        uow.Dispose()

        ' Stored procedure and view refresh runs only with /schemaupdate, after the user is fully
        ' logged in.
        If _schemaUpdate Then RefreshStoredProcedures()

    End Sub

    ''' <summary>
    ''' Copies shipped reference files from the install folder into the Medicare and HL7 subfolders
    ''' of UserFiles. Each copy happens only when the destination is missing, so files already in
    ''' the user folder are never replaced. There is no Catch, so a missing source file raises an
    ''' exception to the caller.
    ''' </summary>
    Private Shared Sub CopyMedicareAndHL7Files()
        Dim sPath As String = Path.Combine(MPS.UserFiles, "Medicare")
        ' CreateDirectory is guarded by Exists; the copies below need the folder to exist.
        If Not Directory.Exists(sPath) Then Directory.CreateDirectory(sPath)
        Dim dest As String = Path.Combine(sPath, "BulkBill.pdf")
        If Not File.Exists(dest) Then File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BulkBill.pdf"), dest, True)
        dest = Path.Combine(sPath, "VAA.pdf")
        If Not File.Exists(dest) Then File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "VAA.pdf"), dest, True)

        sPath = Path.Combine(MPS.UserFiles, "HL7")
        If Not Directory.Exists(sPath) Then Directory.CreateDirectory(sPath)

        dest = Path.Combine(sPath, "HL7_Vendors.zml")
        If Not File.Exists(dest) Then File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "HL7_Vendors.zml"), dest, True)

        Dim HL7_Check As String = Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_LUTables.zml") ' This is the last file in the directory alphabetically as 2.3 files aren't being seen as newer than the HL7_vendors.zml file
        ' The seven version 2.3 files are copied as a group, gated only by the LUTables file. If
        ' that one exists, the others are not recopied even when some are missing.
        If Not File.Exists(HL7_Check) Then
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_DataTypeComponents.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_DataTypeComponents.zml"), True)
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_DataTypeDefinitions.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_DataTypeDefinitions.zml"), True)
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_ElementDefinitions.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_ElementDefinitions.zml"), True)
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_LUTableNames.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_LUTableNames.zml"), True)
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_LUTables.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_LUTables.zml"), True)
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_MsgTypeDefinitions.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_MsgTypeDefinitions.zml"), True)
            File.Copy(Path.Combine(My.Application.Info.DirectoryPath, "BPA_HL7_VelviTia.2.3.HL7_SegmentDefinitions.zml"), Path.Combine(sPath, "BPA_HL7_VelviTia.2.3.HL7_SegmentDefinitions.zml"), True)
        End If

    End Sub

    Private Sub LoadUserLists()
        ' Initialise
        Uow = New UnitOfWork
        ' A fresh UnitOfWork replaces the shared one, so every list below, including ones held
        ' elsewhere, is rebuilt against the new session. Unlike the lazy getters, the active and
        ' disabled lists built here are not sorted.
        FullUserList = Data.vwUsers.GetListAll
        ActiveUserList = New XPCollection(Of Data.Users)(Uow, CriteriaOperator.Parse("UserEnabled = 1"))

        DisabledUserList = New XPCollection(Of Data.Users)(Uow, CriteriaOperator.Parse("UserEnabled = 0"))

        ' Load Practitioners
        Dim ReturningOnly As New XPCollection(Of Data.Role)(Uow, CriteriaOperator.Parse("IncludeInPractitionerList = 1"))
        ' Collects the RoleIDs of every role flagged for the practitioner list. Example: if roles
        ' 2 and 5 are flagged, the criterion becomes RoleID In (2, 5) And UserEnabled = 1.
        Dim IncludedTypes As New List(Of Integer)
        For Each item In ReturningOnly
            IncludedTypes.Add(item.RoleID)
        Next
        Dim crit As CriteriaOperator = CriteriaOperator.And(New InOperator("RoleID", IncludedTypes), New BinaryOperator("UserEnabled", 1, BinaryOperatorType.Equal))

        ' Practitioners are sorted by display name through Sorting, which applies to the
        ' collection after it is created.
        PractitionerList = New XPCollection(Of Data.Users)(Uow, crit)
        Dim sort As New SortingCollection
        sort.Add(New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        PractitionerList.Sorting = sort
        LocationList = New XPCollection(Of Data.Locations)(Uow, CriteriaOperator.Parse("LocationInactive = 0"))
    End Sub

    ''' <summary>
    ''' Wraps the sync wait. On cancel it closes the splash and cancels startup, and the caller must
    ''' still exit its own handler when CancelStartup comes back True.
    ''' </summary>
    Private Sub RunStartupSync(e As ApplicationServices.StartupEventArgs, ByRef CancelStartup As Boolean)
        CancelStartup = False
        StartupSynchProcess(CancelStartup)
        If CancelStartup Then
            frmSplash.Close()
            e.Cancel = True
            CancelStartup = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Clears TopMost and sends the splash behind other windows so that following message boxes and
    ''' dialogs are visible.
    ''' </summary>
    Private Sub SendSplashToBack()
        frmSplash.TopMost = False
        frmSplash.SendToBack()
    End Sub

    ''' <summary>
    ''' Creates a default recurring "Available" schedule entry for the current user when none
    ''' exists, using its own unit of work. The recurrence is stored as the XML string the
    ''' DevExpress scheduler reads, with a fresh GUID for its Id.
    ''' </summary>
    Private Sub CheckInitialSchedule()

        Dim uow As New UnitOfWork

        Dim schedule As New XPCollection(Of Data.PractitionerSchedule)(uow, CriteriaOperator.Parse("ResourceID = ?", CurrentUser.UserID))
        ' Only whether any row exists matters, so the query is capped at one object.
        schedule.TopReturnedObjects = 1
        If schedule.Count <= 0 Then
            Dim newSchedule As Data.PractitionerSchedule = New Data.PractitionerSchedule(uow)
            newSchedule.AppointmentType = 1
            newSchedule.StartDate = "2014-01-01 08:00:00"
            newSchedule.EndDate = "2014-01-01 18:00:00"
            newSchedule.AllDay = False
            newSchedule.Subject = "Available"
            newSchedule.Location = ""
            newSchedule.Description = "Default Schedule"
            newSchedule.Status = DevExpress.XtraScheduler.AppointmentStatusType.Busy
            newSchedule.Label = 0
            newSchedule.ResourceID = CurrentUser.UserID
            newSchedule.ReminderInfo = ""
            newSchedule.RecurrenceInfo = "<RecurrenceInfo Start=""01/01/2014 08:00:00"" End=""01/01/2015 08:00:00"" WeekDays=""62"" Id=""" + Guid.NewGuid.ToString() + """ OccurrenceCount=""10"" />"
            schedule.Add(newSchedule)
            uow.CommitChanges()
            uow.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 only when the backup succeeds, and -1 otherwise. A LAN sync whose network database
    ''' is unreachable also returns -1, with no message.
    ''' </summary>
    Private Function BackupLocalDatabase() As Integer
        Dim response As Integer = -1
        Try
            ' Example: Local ".\MP" and Network "SRV\MP" on a syncing computer pass this test,
            ' because the comparison ignores case. Local ".\mp" with Network ".\mp" fails, because
            ' the two servers are the same.
            If MPS.ComputerSyncs AndAlso
                Not MPS.NetworkSQLServer.ToLower.Equals(MPS.LocalSQLServer.ToLower) AndAlso
                MPS.LocalSQLServer.ToLower = ".\mp" AndAlso
                MPS.NetworkSQLServer.ToLower <> ".\mp" Then
                ' LAN transport needs the network database reachable; WEB transport proceeds
                ' without that check.
                If (MPS.SyncTransport = "LAN" AndAlso CanConnectToNetworkDatabase()) Or (MPS.SyncTransport = "WEB") Then
                    Dim dbC As New MPPresenter.Options_DatabaseBackupPresenter
                    If dbC.DatabaseBackup(MPS.DatabaseBackupLocation, False) Then
                        response = 0
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show("Error when backing up database - Message" & vbNewLine & "Database Server Is Not on this computer", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Error when backing up database - Message:" & vbNewLine & _
                                            "Database Server is not on this computer OR the Network and Local Server locations are the same.", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error when backing up database - Message:  " & vbNewLine & ex.Message, "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return response

    End Function

    Private Sub SetMode()
        Online = True

        ' A computer that does not sync is always marked Online; only syncing computers depend on
        ' the reachability test.
        If MPS.ComputerSyncs Then
            If CanConnectToNetworkDatabase() Then
                My.Settings.Mode = "Online"
            Else
                Online = False
                My.Settings.Mode = "Offline"
            End If
        Else
            My.Settings.Mode = "Online"
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the configuration class with the user folder root and CurrentUser's ID, so
    ''' CurrentUser must already be set.
    ''' </summary>
    Private Shared Sub ResetLayouts()
        Try
            CalteBex.Config.ResetLayouts(MPS.UserFiles, CurrentUser.UserID)

        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Runs only on syncing computers that are not the network server. It starts the sync through
    ''' the splash form, then spins and pumps messages until StartupSynch turns False, keeping the
    ''' splash responsive during the wait.
    ''' </summary>
    Private Sub StartupSynchProcess(ByRef CancelStartup As Boolean)
        CancelStartup = False
        If Not MPS.IsNetworkServer AndAlso MPS.ComputerSyncs Then
            ' Set global variable for startup sync
            StartupSynch = True

            frmSplash.StartSync()

            ' The loop has no timeout; it ends only when the flag is cleared elsewhere.
            While StartupSynch = True
                System.Threading.Thread.SpinWait(1000)
                My.Application.DoEvents()
            End While

        End If

    End Sub

    Private Sub CheckIfSettingsFileIsAccessible()
        Try

            ' Reading any setting forces the user.config to load, so corruption shows up here as a
            ' ConfigurationErrorsException.
            Dim x As Integer = My.Settings.LastUser
            Dim GetConfigInfo = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim source As String = GetConfigInfo.FilePath
            ' On a successful load, the current user.config is copied to the user's application
            ' data folder, replacing any older copy.
            Dim dest As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "user.config")
            File.Copy(source, dest, True)

        Catch ex As System.Configuration.ConfigurationErrorsException
            ' The inner exception names the bad config file. After deleting it, the application
            ' restarts and this process is killed so no further startup code runs.
            Dim e = CType(ex, System.Configuration.ConfigurationErrorsException)
            File.Delete(CType(e.InnerException, System.Configuration.ConfigurationErrorsException).Filename)
            System.Windows.Forms.Application.Restart()
            System.Diagnostics.Process.GetCurrentProcess().Kill() ' Make sure nothing else funny happens.
        Catch ex As Exception

        End Try
    End Sub


    Private Function CheckLicense() As Boolean
        Return CalteBex.CalteBex.CheckLicense2()
    End Function

    ''' <summary>
    ''' The local version value -1 means the database could not be reached or carries no version;
    ''' that case returns False after the message.
    ''' </summary>
    Private Function CheckIfDatabaseUpgradeRequiredAndProcess() As Boolean
        Dim localDBVersion As Integer = CalteBex.Config.getLocalDBVersion
        If localDBVersion = -1 Then
            SendSplashToBack()
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("The database is not contactable - or the Version has not been updated in the database.{0}Please check that the 'SQL Server (MP)' service is started (See Control Panel > Administrative Tools > Services)", vbCrLf), "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Return DBUpdateLogic(localDBVersion)
        End If
        Return False

    End Function

    ''' <summary>
    ''' Example with DBVersionMin 6000: local 6000 runs the table repair steps and returns True,
    ''' local 5900 runs the updater, and local 6100 refuses with a message because the program is
    ''' older than the database.
    ''' </summary>
    Private Function DBUpdateLogic(localDBVersion As Integer) As Boolean
        If DBVersionMin = localDBVersion Then
            ' Early versions of vellaLix 6 didnt create the corerct 'Deleted' tables via XPO or the DB updator.
            ' This ensures the table exist in older v6 installations
            Dim sqlComm As IDbCommand = CalteBex.Config.getDBCommand
            Try
                ' WHERE 0=1 returns no rows, so the query only tests that the table exists; any
                ' failure triggers its creation.
                sqlComm.CommandText = "SELECT * FROM Appointments_Deleted WHERE 0=1"
                With sqlComm
                    .Connection.Open()
                    .ExecuteNonQuery()
                    .Connection.Close()
                End With
            Catch ex As Exception
                sqlComm.Connection.Close()
                CalteBex.Config.CreateAppointmentsDeletedTable()
            End Try

            Try
                ' Hides a maintenance menu item; failures are ignored and do not affect the
                ' result.
                sqlComm.CommandText = "UPDATE MaintenanceItems SET ItemVisible = 0 WHERE AppComponent = 'AuthGroupView'"
                With sqlComm
                    .Connection.Open()
                    .ExecuteNonQuery()
                    .Connection.Close()
                End With
            Catch ex As Exception
                sqlComm.Connection.Close()
            End Try

            '  Database version matches program version - all is well - no need to continue
            Return True
        ElseIf DBVersionMin > localDBVersion Then
            ' A database older than the program is upgraded by the external updater; only its
            ' success lets startup continue.
            If UpdateDatabase(False) Then
                Return True
            Else
                SendSplashToBack()
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("The Local Database version is {0}.  The Database version required by this Program is {1}." & vbCrLf & "The program cannot continue unless the Database and Program versions match.", localDBVersion, DBVersionMin), "Database version mismatch", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        ElseIf DBVersionMin < localDBVersion Then

            ' A database newer than the program cannot be upgraded from here, so the user is told
            ' to update the program.
            SendSplashToBack()
            DevExpress.XtraEditors.XtraMessageBox.Show("Your Jallevio Allied Program version is not compatible with the connected database " & vbCrLf & vbCrLf & "Your Jallevio Allied Program must be updated before you can successfully connect" & vbCrLf & "Please run 'Check for Updates' from Start > Programs > Jallevio Allied " & vbCrLf & "Program Version = " & DBVersionMin & vbCrLf & "Database Version = " & localDBVersion, "Version mismatch", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows a wait form, runs the updater hidden and blocks until it exits. Exit codes 0 and 7
    ''' count as success, and anything else is reported. The wait form is closed in Finally on every
    ''' path.
    ''' </summary>
    Private Function UpdateDatabase(Optional ByVal UpdateScopes As Boolean = False) As Boolean
        Dim wc As New SplashScreenManager
        Try
            ShowForm(GetType(NewWaitForm))

            Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo With {
                    .FileName = Path.Combine(System.Windows.Forms.Application.StartupPath, "MPNetworkDBUpdater.exe"),
                    .Arguments = CalteBex.Config.getUpdaterArguments(UpdateScopes, DBVersionMin),
                    .WindowStyle = ProcessWindowStyle.Hidden
                })
            p.WaitForExit()
            Dim ExitCode As Integer = p.ExitCode
            If ExitCode = 0 OrElse ExitCode = 7 Then
                Return True
            Else
                SendSplashToBack()
                DevExpress.XtraEditors.XtraMessageBox.Show("Error updating database" & vbCrLf & "Please see vellaLixDBUpdate.txt on your desktop for more information and Contact support@vendor.example if you require assistance.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error updating database" & vbCrLf & ex.Message, "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            CloseForm(False)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Starts a background reachability check. The handler is attached to the open form named
    ''' MainForm first, so that form must be open when this is called.
    ''' </summary>
    Public Sub SetSQLServerMode()

        AddHandler NoteAndUpdateCheckCompleted, AddressOf DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).UpdateStatusAndNotesPostSQLCheck

        If IsNothing(bgwNetworkCheck) Then
            bgwNetworkCheck = New BackgroundWorker
        End If

        ' A check already running is not restarted; its completion raises the event.
        If Not bgwNetworkCheck.IsBusy Then
            bgwNetworkCheck.RunWorkerAsync()
        End If

    End Sub
    Private WithEvents bgwNetworkCheck As BackgroundWorker

    ''' <summary>
    ''' Runs on a worker thread and writes only the shared Online flag; the UI-related work is left
    ''' for the completion handler.
    ''' </summary>
    Private Sub bgwNetworkCheck_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwNetworkCheck.DoWork
        Online = CanConnectToNetworkDatabase()
    End Sub

    ''' <summary>
    ''' Runs back on the thread that started the worker. It updates the saved mode, raises the event
    ''' and detaches the main form handler.
    ''' </summary>
    Private Sub bgwNetworkCheck_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwNetworkCheck.RunWorkerCompleted

        Select Case Online
            Case True
                My.Settings.Mode = "Online"
            Case False
                My.Settings.Mode = "Offline"
        End Select
        RaiseEvent NoteAndUpdateCheckCompleted()

        RemoveHandler NoteAndUpdateCheckCompleted, AddressOf DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).UpdateStatusAndNotesPostSQLCheck

    End Sub

    ''' <summary>
    ''' Answers True without testing when no form named MainForm is open, and also when the computer
    ''' does not sync. WEB sync asks the main form for its web check; otherwise the configuration
    ''' class tests the network database, with 30 as its argument.
    ''' </summary>
    Protected Friend Function CanConnectToNetworkDatabase() As Boolean
        If IsNothing(DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm)) Then Return True
        If (MPS.SyncTransport = "WEB") AndAlso MPS.ComputerSyncs Then
            Return DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).CanConnectToWebSyncDB
        Else
            If Not MPS.ComputerSyncs Then Return True

            Return CalteBex.Config.canConnectToNetworkDatabase(30)
        End If
    End Function

    ''' <summary>
    ''' Runs the license manager executable and blocks until it exits. Exit code 1 shows an
    ''' activation message and returns OK, exit code 3 returns OK silently, and any other code or a
    ''' launch failure returns Cancel.
    ''' </summary>
    Public Function ShowActivateForm() As DialogResult
        Try
            Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\caltebexmanager.exe")
            p.WaitForExit()
            If p.ExitCode = 1 Then
                SendSplashToBack()
                DevExpress.XtraEditors.XtraMessageBox.Show("Activated - Jallevio Allied now must be closed and re-opened for the License to be applied", "Activation complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return Windows.Forms.DialogResult.OK
            End If
            If p.ExitCode = 3 Then
                Return Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            SendSplashToBack()
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Error running the Jallevio Allied License Manager{0}{1}", vbCrLf, ex.Message), "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Windows.Forms.DialogResult.Cancel

    End Function

    ''' <summary>
    ''' Saves settings, then stamps the user's timestamp through a separate unit of work; this needs
    ''' CurrentUser to be set.
    ''' </summary>
    Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
        MPS.SaveSettings()
        Dim uow As UnitOfWork = New UnitOfWork
        uow.GetObjectByKey(Of Data.Users)(CurrentUser.UserID).UsersTimestamp = Date.Now
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Returns 0 when the data layer is set up and -1 otherwise, showing the same message for an
    ''' empty connection string and for any exception.
    ''' </summary>
    Public Shared Function SetXPODefaults() As Integer
        Dim strConnection As String = CalteBex.Config.GetXPOConn
        Dim CantInitMessage As String = "Incomplete Or No Connection String Information found - aborting startup"
        Try
            If strConnection <> String.Empty Then
                ' SchemaOnly lets XPO add missing tables and columns to the existing database
                ' without creating the database itself.
                XpoDefault.DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(strConnection, DB.AutoCreateOption.SchemaOnly)

                ' Only properties that actually changed are written when objects are saved.
                XpoDefault.TrackPropertiesModifications = True

                XpoDefault.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Mixed

                ' Turns off XPO's reentrancy and thread checks, so the data layer can be used from
                ' background workers without those checks raising errors.
                SimpleDataLayer.SuppressReentrancyAndThreadSafetyCheck = True

                ' A reference to a row missing from the database loads as Nothing instead of
                ' throwing.
                Session.GlobalSuppressExceptionOnReferredObjectAbsentInDataStore = True
                Return 0

            Else
                MessageBox.Show(CantInitMessage, "Startup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            End If

        Catch ex As Exception
            MessageBox.Show(CantInitMessage, "Startup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Commits pending changes in the shared Uow, then rebuilds every list on a new Uow unless the
    ''' application is shutting down.
    ''' </summary>
    Public Sub UpdateUsers(Optional Shutdown As Boolean = False)

        Uow.CommitChanges()

        If Not Shutdown Then
            LoadUserLists()
        End If
    End Sub

    Private Shared _uow As UnitOfWork
    Private Shared Property Uow As UnitOfWork
        Get
            ' The session is created on first use; LoadUserLists replaces it, and lists built
            ' earlier stay bound to the old one.
            If IsNothing(_uow) Then
                _uow = New UnitOfWork
            End If
            Return _uow
        End Get
        Set(value As UnitOfWork)
            _uow = value
        End Set
    End Property


    ''' <summary>
    ''' Built on first read when startup has not filled it yet.
    ''' </summary>
    Public Shared Property FullUserList As XPView
        Get
            If IsNothing(_fullUserList) Then _fullUserList = Data.vwUsers.GetListAll
            Return _fullUserList
        End Get
        Set(value As XPView)
            _fullUserList = value
        End Set
    End Property

    Public Shared Property ActiveUserList As XPCollection(Of Data.Users)
        Get
            If IsNothing(_activeUserList) Then
                ' The lazily built list is sorted by display name, while the one LoadUserLists
                ' builds is not.
                _activeUserList = New XPCollection(Of Data.Users)(Uow, CriteriaOperator.Parse("UserEnabled = 1"),
                                                                  New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _activeUserList

        End Get
        Set(value As XPCollection(Of Data.Users))
            _activeUserList = value
        End Set
    End Property

    Public Shared Property DisabledUserList As XPCollection(Of Data.Users)
        Get
            If IsNothing(_disabledUserList) Then
                _disabledUserList = New XPCollection(Of Data.Users)(Uow, CriteriaOperator.Parse("UserEnabled = 0"),
                                                                    New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _disabledUserList

        End Get
        Set(value As XPCollection(Of Data.Users))
            _disabledUserList = value
        End Set
    End Property

    ''' <summary>
    ''' No lazy build: this stays Nothing until LoadUserLists has run.
    ''' </summary>
    Public Shared Property PractitionerList As XPCollection(Of Data.Users)
        Get
            Return _practitionerList
        End Get
        Set(value As XPCollection(Of Data.Users))
            _practitionerList = value
        End Set
    End Property

    Public Shared Property LocationList As XPCollection(Of Data.Locations)
        Get
            If IsNothing(_locationList) Then
                ' Active locations only, sorted by location name when built lazily.
                _locationList = New XPCollection(Of Data.Locations)(Uow, CriteriaOperator.Parse("LocationInactive = 0"),
                            New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _locationList
        End Get
        Set(value As XPCollection(Of Data.Locations))
            _locationList = value
        End Set
    End Property

    ''' <summary>
    ''' Releases the splash form and the background worker; each is checked for Nothing first, so
    ''' repeated calls do nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        If frmSplash IsNot Nothing Then
            frmSplash.Dispose()
            frmSplash = Nothing
        End If

        If bgwNetworkCheck IsNot Nothing Then
            bgwNetworkCheck.Dispose()
            bgwNetworkCheck = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Runs the updater hidden against the local server with the /V5SPVIEWS switch. The server,
    ''' database name, user and password come from configuration and are passed on the command line.
    ''' Exit codes 0 and 7 count as success, and the splash status text is cleared in Finally.
    ''' </summary>
    Private Function RefreshStoredProcedures() As Boolean

        Try
            frmSplash.UpdateUI("Database update... please wait...")
            My.Application.DoEvents()
            Dim StartInfo As New ProcessStartInfo
            With StartInfo
                .FileName = Path.Combine(System.Windows.Forms.Application.StartupPath, "MPNetworkDBUpdater.exe")
                .Arguments = String.Format(" /I {0} /D {1} /U {2} /P {3} /V5SPVIEWS",
                                                   CalteBex.Config.getLocalSQLServer, CalteBex.Config.getLocalDBName, CalteBex.Config.getLocalDBUsername, CalteBex.Config.getLocalDBPassword)

                .WindowStyle = ProcessWindowStyle.Hidden
            End With
            Dim p As Process = Process.Start(StartInfo)
            p.WaitForExit()
            Dim ExitCode As Integer = p.ExitCode

            If ExitCode = 0 OrElse ExitCode = 7 Then
                Return True
            Else
                SendSplashToBack()
                DevExpress.XtraEditors.XtraMessageBox.Show("Error updating database" & vbCrLf & "Please see vellaLixDBUpdate.txt on your desktop for more information and Contact support@vendor.example if you require assistance.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error updating database" & vbCrLf & ex.Message, "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            frmSplash.UpdateUI("")
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Same updater call as RefreshStoredProcedures, but with the /INTEGRITY switch; it shares the
    ''' same success codes, messages and status text handling.
    ''' </summary>
    Private Function RunReferentialIntegrity() As Boolean

        Try
            frmSplash.UpdateUI("Database update... please wait...")
            My.Application.DoEvents()
            Dim StartInfo As New ProcessStartInfo
            With StartInfo
                .FileName = Path.Combine(System.Windows.Forms.Application.StartupPath, "MPNetworkDBUpdater.exe")
                .Arguments = String.Format(" /I {0} /D {1} /U {2} /P {3} /INTEGRITY",
                                                   CalteBex.Config.getLocalSQLServer, CalteBex.Config.getLocalDBName, CalteBex.Config.getLocalDBUsername, CalteBex.Config.getLocalDBPassword)

                .WindowStyle = ProcessWindowStyle.Hidden
            End With
            Dim p As Process = Process.Start(StartInfo)
            p.WaitForExit()
            Dim ExitCode As Integer = p.ExitCode

            If ExitCode = 0 OrElse ExitCode = 7 Then
                Return True
            Else
                SendSplashToBack()
                DevExpress.XtraEditors.XtraMessageBox.Show("Error updating database" & vbCrLf & "Please see vellaLixDBUpdate.txt on your desktop for more information and Contact support@vendor.example if you require assistance.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error updating database" & vbCrLf & ex.Message, "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            frmSplash.UpdateUI("")
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Applies process-wide DevExpress and WinForms settings, so it must run before any form is
    ''' created to affect all of them.
    ''' </summary>
    Public Shared Sub InitGlobalOptions()

        ' On Windows7 with display scaling at 125% the presence of the form skin adversely affects the rendering of the mainform
        ' Thus we will disable them for this skins
        DevExpress.XtraBars.Controls.Animator.AllowFadeAnimation = False


        ' Both normal and MDI form skins are disabled, so forms draw standard window frames.
        DevExpress.Skins.SkinManager.DisableFormSkins()
        DevExpress.Skins.SkinManager.DisableMdiFormSkins()

        ' Sets the default look and feel to the plain 3D style instead of a skin.
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetStyle3D()

        ' Reduce animations styling to improve Terminal Mode performance
        DevExpress.XtraBars.BarAndDockingController.Default.PropertiesBar.MenuAnimationType = AnimationType.None
        ' Removes menu shadows and link highlighting, which cuts redraw work.
        DevExpress.XtraBars.BarAndDockingController.Default.PropertiesBar.SubmenuHasShadow = False
        DevExpress.XtraBars.BarAndDockingController.Default.PropertiesBar.AllowLinkLighting = False

        ' Disable Visual Styles (removes shading behind the ribbon tabs)
        ' If the below line is commented out, it allows shaded behind the tabs but also makes them non-resizeable for some reason
        System.Windows.Forms.Application.VisualStyleState = System.Windows.Forms.VisualStyles.VisualStyleState.NoneEnabled


    End Sub

    ''' <summary>
    ''' Detaches the main form's close-down handlers first, then exits through the message loop when
    ''' one is running, or through Environment.Exit with code 1 when none is.
    ''' </summary>
    Public Shared Sub ShutdownApplication()
        My.Forms.MainForm.RemoveCloseDownHandlers()
        If System.Windows.Forms.Application.MessageLoop Then
            ' WinForms app
            System.Windows.Forms.Application.Exit()
        Else
            ' Console app
            Environment.Exit(1)
        End If

    End Sub

End Class
End Namespace
