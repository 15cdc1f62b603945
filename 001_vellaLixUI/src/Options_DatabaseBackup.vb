' Options page that lets the user choose a backup folder, run backups of the database, documents
' and settings through Options_DatabaseBackupPresenter, and list, restore or delete the files
' found in that folder. LoadSettings and SaveSettings move the folder path and the shutdown-prompt
' flag between the editors and My.MyApplication.MPS. GetBackupFiles rebuilds the tree from the
' saved folder, so the list follows the saved path rather than whatever is typed in the text box.
' Backup and restore both drive the main form's wait dialog and status bar, usually hiding the
' dialog before a message box appears and setting the status back to "Ready..." when they end. The
' presenter gets this form as its view, and the IOptions_DatabaseBackup properties hand it the
' document, settings and backup paths.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraTreeList.Nodes
Imports vellaLix.MPPresenter
Imports vellaLix.UI.UI_Utilities

Namespace vellaLix.UI
''' <summary>
''' Acts as both a generic options page (load, save, apply) and the view that the backup presenter
''' works against.
''' </summary>
Public Class Options_DatabaseBackup
    Implements IOptionsBase
    Implements IOptions_DatabaseBackup

    ''' <summary>
    ''' These captions must match exactly: the three top tree rows use STR_Databases, STR_Documents
    ''' and STR_Settings, and btnRestore_Click compares the selected root's caption with the same
    ''' constants to decide what kind of restore to run.
    ''' </summary>
    Private Const STR_Local As String = "Local"
    Private Const STR_Databases As String = "Databases"
    Private Const STR_Documents As String = "Documents"
    Private Const STR_Settings As String = "Settings"
    ''' <summary>
    ''' STR_Local and STR_Network are passed to the presenter as the restore target and the document
    ''' backup type.
    ''' </summary>
    Private Const STR_Network As String = "Network"

    ''' <summary>
    ''' Built once in the constructor and reused for every backup and restore call.
    ''' </summary>
    Private presenter As Options_DatabaseBackupPresenter

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        presenter = New Options_DatabaseBackupPresenter(Me)
    End Sub

    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        With My.MyApplication.MPS
            ' The text box starts from the saved path, and GetBackupFiles also reads that saved
            ' value.
            DBBackupLocationTextEdit.EditValue = .DatabaseBackupLocation
            chkDoNotPromptOnShutdown.EditValue = .DoNotPromptOnShutdown
        End With
    End Sub

    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        With My.MyApplication.MPS
            ' Until this runs, a folder picked with the browse button changes only the text box
            ' and not the list.
            .DatabaseBackupLocation = DBBackupLocationTextEdit.EditValue
            .DoNotPromptOnShutdown = chkDoNotPromptOnShutdown.EditValue
        End With

    End Sub

    ''' <summary>
    ''' Applying means saving the two editor values back into MPS.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        SaveSettings()
        '======make sure this is the last line of code[on Success]
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills the tree from the backup folder. Column 0 holds a row id, column 1 the id of the
    ''' grouping row it sits under (0 for a top row), column 2 an image index, column 3 the caption,
    ''' column 4 the full file path and column 5 the creation time. Group rows leave the path empty,
    ''' and the restore and delete code relies on that to tell them apart from files.
    ''' </summary>
    Private Sub GetBackupFiles()

        Dim filelist As String

        tlBackupFiles.OptionsBehavior.Editable = False

        ' These are re-enabled on every refresh, even when the method leaves early below.
        btnRestore.Enabled = True
        tlBackupFiles.Enabled = True


        ' With no folder saved, the method returns before clearing, so any rows already shown stay
        ' in place.
        If My.MyApplication.MPS.DatabaseBackupLocation = "" Then
            Exit Sub
        End If

        ' Clearing happens before the directory check, so a saved folder that no longer exists
        ' leaves the list empty rather than stale.
        dsBackupFiles.Clear()


        filelist = My.MyApplication.MPS.DatabaseBackupLocation

        If My.Computer.FileSystem.DirectoryExists(filelist) = False Then
            Exit Sub
        End If


        'topnode

        'sort out the image index

        For i As Integer = 1 To 7
            ' Seven fixed grouping rows with ids 1 to 7. Rows 1 to 3 are the top level (Databases,
            ' Documents, Settings). Rows 4 and 5 sit under Databases (id 1), and rows 6 and 7 sit
            ' under Documents (id 2). The network rows are filled only when the SQL server is on
            ' this machine.
            Dim newrow As DataRow
            newrow = tblBackupFiles.NewRow
            With newrow
                .Item(0) = i
                .Item(1) = 0

                Select Case i
                    Case 1
                        .Item(1) = 0
                        .Item(2) = 13 'database
                        .Item(3) = Options_DatabaseBackup.STR_Databases

                    Case 2
                        .Item(1) = 0
                        .Item(2) = 12
                        .Item(3) = STR_Documents

                    Case 3
                        .Item(1) = 0
                        .Item(2) = 14
                        .Item(3) = STR_Settings

                    Case 4
                        .Item(1) = 1
                        .Item(2) = 16
                        .Item(3) = "Local Datastore"

                    Case 5
                        If DBServerIsLocal() Then

                            .Item(1) = 1
                            .Item(2) = 15 'database
                            .Item(3) = "Network Database"
                        End If

                    Case 6
                        .Item(1) = 2
                        .Item(2) = 19
                        .Item(3) = "Local Documents"

                    Case 7
                        If DBServerIsLocal() Then

                            .Item(1) = 2
                            .Item(2) = 18
                            .Item(3) = "Network Documents"
                        End If

                End Select
            End With
            dsBackupFiles.Tables(0).Rows.Add(newrow)
        Next

        ' File rows are numbered from 8 so they never clash with the seven grouping ids.
        Dim rowID As Integer = 8

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
               (filelist)

            ' Strips the folder and its separator. For example, folder "C:\Bak" and file
            ' "C:\Bak\mpdb_local_1.bak" give "mpdb_local_1.bak".
            Dim ShortFile As String = foundFile.Substring(Len(filelist) + 1)
            Dim newrow As DataRow
            newrow = tblBackupFiles.NewRow

            ' The first four letters pick the group, ignoring case: "mpdb" files go under the
            ' database rows, "mpdo" under the document rows and "mpse" under Settings (id 3).
            Select Case ShortFile.Substring(0, 4).ToLower
                Case "mpdb"
                    ' Skips the underscore after "mpdb", so "mpdb_local_1.bak" yields "local" and
                    ' "mpdb_network_1.bak" yields "netwo".
                    Select Case ShortFile.Substring(5, 5).ToLower
                        Case "local"
                            newrow.Item(0) = rowID
                            newrow.Item(1) = 4
                            newrow.Item(2) = 3
                            newrow.Item(3) = ShortFile
                            newrow.Item(4) = foundFile 'passed to prefix the path
                            newrow.Item(5) = My.Computer.FileSystem.GetFileInfo(foundFile).CreationTime

                        Case "netwo"
                            If DBServerIsLocal() Then
                                newrow.Item(0) = rowID
                                newrow.Item(1) = 5
                                newrow.Item(2) = 4
                                newrow.Item(3) = ShortFile
                                newrow.Item(4) = foundFile 'passed to prefix the path
                                newrow.Item(5) = My.Computer.FileSystem.GetFileInfo(foundFile).CreationTime
                            End If
                    End Select
                   

                Case "mpdo"
                    ' Offset 7 skips "mpdocs_", so "mpdocs_local..." yields "local".
                    Select Case ShortFile.Substring(7, 5).ToLower
                        Case "local"
                            newrow.Item(0) = rowID
                            newrow.Item(1) = 6
                            newrow.Item(2) = 0
                            newrow.Item(3) = ShortFile
                            newrow.Item(4) = foundFile 'passed to prefix the path
                            newrow.Item(5) = My.Computer.FileSystem.GetFileInfo(foundFile).CreationTime
                        Case "netwo"
                            If DBServerIsLocal() Then
                                newrow.Item(0) = rowID
                                newrow.Item(1) = 7
                                newrow.Item(2) = 1
                                newrow.Item(3) = ShortFile
                                newrow.Item(4) = foundFile 'passed to prefix the path
                                newrow.Item(5) = My.Computer.FileSystem.GetFileInfo(foundFile).CreationTime
                            End If
                    End Select

                Case "mpse"

                    newrow.Item(0) = rowID
                    newrow.Item(1) = 3
                    newrow.Item(2) = 2
                    newrow.Item(3) = ShortFile
                    newrow.Item(4) = foundFile 'passed to prefix the path
                    newrow.Item(5) = My.Computer.FileSystem.GetFileInfo(foundFile).CreationTime


            End Select

            ' Only rows that a branch above filled with an id are added. Files with an unknown
            ' prefix, or network files when the server is remote, are left out.
            If Not IsDBNull(newrow.Item(0)) Then
                tblBackupFiles.Rows.Add(newrow)
            End If
            ' Increases for every file, including skipped ones, so ids stay unique but can have
            ' gaps.
            rowID += 1
        Next

        tlBackupFiles.DataMember = ""
        tlBackupFiles.DataSource = Me.dsBackupFiles.Tables(0).DefaultView
        ' Rebinding to the table's default view and expanding shows every file under its group
        ' without extra clicks.
        tlBackupFiles.ExpandAll()

    End Sub

    ''' <summary>
    ''' Restores the selected backup file. The selected row's root caption decides the kind of
    ''' restore, and the file name decides whether the Local or Network target is used. The user
    ''' then confirms, and the presenter does the work. After a successful database restore the
    ''' application is shut down.
    ''' </summary>
    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click

        If Not tlBackupFiles.Selection Is Nothing Then
            'Check if backup file selected
            If tlBackupFiles.Selection(0).GetValue(colBackupFilePath) Is Nothing OrElse IsDBNull(tlBackupFiles.Selection(0).GetValue(colBackupFilePath)) Then


                My.Forms.MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("Please select a file to Restore before clicking the Restore button", "No file Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

                Dim MyRootNodeTextFile As String = tlBackupFiles.Selection(0).GetValue(colBackupFilePath) 'this contains complete file details
                ' RootNode climbs to the top-level row, so a file two levels down still yields
                ' "Databases", "Documents" or "Settings".
                Dim RootNodeDocDB As String = tlBackupFiles.Selection(0).RootNode.GetValue(colBackupFile) ' documents, databases or settings
                Dim RestoreTo As String = String.Empty
                Dim RestoreDoco As String = String.Empty
                Dim RestoreSuccess As Boolean

                Select Case RootNodeDocDB
                    Case Options_DatabaseBackup.STR_Databases
                    ' The check is on the full path in lower case, so an "MPDB_Local" file still
                    ' matches. A name carrying neither marker cancels the restore quietly.
                    If MyRootNodeTextFile.ToLower.Contains("mpdb_local") Then
                        RestoreTo = Options_DatabaseBackup.STR_Local
                    ElseIf MyRootNodeTextFile.ToLower.Contains("mpdb_network") Then
                        RestoreTo = Options_DatabaseBackup.STR_Network
                    Else
                        StatusBarText = "Ready..."
                        Exit Sub
                    End If

                Case Options_DatabaseBackup.STR_Documents
                    If MyRootNodeTextFile.ToLower.Contains("mpdocs_local") Then
                        RestoreTo = Options_DatabaseBackup.STR_Local
                    ElseIf MyRootNodeTextFile.ToLower.Contains("mpdocs_network") Then
                        RestoreTo = Options_DatabaseBackup.STR_Network
                    Else
                        StatusBarText = "Ready..."
                        Exit Sub
                    End If

                    My.Forms.MainForm.HideNewWaitDialog()
                ' Yes keeps RestoreDoco empty, No asks for a folder, and Cancel or an empty folder
                ' choice stops the restore.
                Dim msgResult As DialogResult = MessageBox.Show("Restore the Documents to their original location?" & ControlChars.CrLf & ControlChars.CrLf & "Select Yes to continue or No to choose an alternate location", "Restore documents", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                    Select Case msgResult
                        Case DialogResult.Yes
                        Case DialogResult.Cancel
                            XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        Case DialogResult.No
                        RestoreDoco = Me.GetRestoreLocation
                        If RestoreDoco = String.Empty Then
                            XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                    End Select

                Case Options_DatabaseBackup.STR_Settings
                    ' For Settings RestoreTo stays empty. Only Cancel, or an empty folder choice
                    ' after No, stops the flow here.
                    Select Case MessageBox.Show("Restore the Documents to their original location?" & ControlChars.CrLf & ControlChars.CrLf & "Select Yes to continue or No to choose an alternate location", "Restore documents", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        Case DialogResult.Cancel
                            XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            StatusBarText = "Ready..."
                            Exit Sub
                        Case DialogResult.No
                            RestoreDoco = Me.GetRestoreLocation
                            If RestoreDoco = String.Empty Then
                                XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                StatusBarText = "Ready..."
                                Exit Sub
                            End If
                        Case DialogResult.Yes
                    End Select

            End Select

            My.Forms.MainForm.HideNewWaitDialog()

                ' The default button is the second one (No), so pressing Enter does not overwrite
                ' data.
                If XtraMessageBox.Show(String.Format("Warning! If you click 'Yes' to continue, your {0} will be overwritten from the Backup File you have selected and Jallevio Allied will shutdown.", RootNodeDocDB) & ControlChars.CrLf & ControlChars.CrLf & "Are you sure you wish to continue?", "Confirm Restoration", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    My.Forms.MainForm.ShowNewWaitDialog("Restoring data...")
                    ' RestoreFile receives the file path, the root caption and the Local or
                    ' Network target.
                    RestoreSuccess = presenter.RestoreFile(MyRootNodeTextFile, RootNodeDocDB, RestoreTo)
                Else
                    StatusBarText = "Ready..."
                    Exit Sub
                End If

                My.Forms.MainForm.HideNewWaitDialog()

                ' Only a successful database restore forces the shutdown. Other successful
                ' restores just return.
                If RestoreSuccess And RootNodeDocDB = Options_DatabaseBackup.STR_Databases Then
                    'all good
                    StatusBarText = "Ready..."
                    XtraMessageBox.Show(String.Format("Jallevio Allied must immediately close to finalise the Restoration of your {0}", RootNodeDocDB), "Jallevio Allied Closing now", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    My.MyApplication.ShutdownApplication()
                End If

            End If

        End Sub

    ''' <summary>
    ''' Writes to the main form's left status bar item, found by name among the open forms. DoEvents
    ''' lets the caption repaint while long work runs on the UI thread.
    ''' </summary>
    Public WriteOnly Property StatusBarText As String
        Set(value As String)
            CType(My.Application.OpenForms("MainForm"), MainForm).statBarLeft.Caption = value
            Application.DoEvents()
        End Set
    End Property

    ''' <summary>
    ''' Deletes the selected backup file, then rebuilds the list. Grouping rows have a null path and
    ''' are ignored.
    ''' </summary>
    Private Sub DeleteBackupFile()


        If Not tlBackupFiles.Selection Is Nothing Then
            If Not IsDBNull(tlBackupFiles.Selection(0).GetValue(colBackupFilePath)) Then
                Dim MyProfileFileLocation As String = tlBackupFiles.Selection(0).GetValue(colBackupFilePath)
                ' The file goes to the Recycle Bin with the shell's confirmation dialogs.
                ' DoNothing means that if the user cancels, no exception is raised and the list is
                ' simply refreshed.
                My.Computer.FileSystem.DeleteFile(MyProfileFileLocation, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

                GetBackupFiles()
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Me.DeleteBackupFile()
    End Sub

    Private Sub btnDBBackupLocationSelect_Click(sender As Object, e As EventArgs) Handles btnDBBackupLocationSelect.Click
        DBBackupLocationTextEdit.Text = Me.GetFileLocation("for your backup files", DBBackupLocationTextEdit.Text)
    End Sub

    ''' <summary>
    ''' Returns CurrentPath when the dialog is not confirmed with OK, so cancelling leaves the text
    ''' box unchanged.
    ''' </summary>
    Private Function GetFileLocation(ForWhat As String, CurrentPath As String) As String


        Dim fileBrowser As New FolderBrowserDialog

        fileBrowser.Description = String.Format("Select the location {0}", ForWhat)

        If fileBrowser.ShowDialog() = DialogResult.OK Then
            Return fileBrowser.SelectedPath
        Else
            Return CurrentPath
        End If

    End Function

    ''' <summary>
    ''' Runs the requested backups in a fixed order (database, documents, settings), updating the
    ''' wait dialog text before each, and then refreshes the list. Each step catches and reports its
    ''' own errors, so a failed step does not stop the later ones.
    ''' </summary>
    Private Sub Backup(ByVal Database As Boolean, ByVal Documents As Boolean, ByVal TemplatesSettings As Boolean)
        'should bring up the wait form
        Try

            If Database Then
                My.Forms.MainForm.ShowNewWaitDialog("Backing up database...")
                DatabaseBackup()
            End If
            If Documents Then
                My.Forms.MainForm.ShowNewWaitDialog("Backing up documents...")
                DocumentsBackup()
            End If
            If TemplatesSettings Then
                My.Forms.MainForm.ShowNewWaitDialog("Backing up settings...")
                TemplateSettingsBackup()

            End If

            Me.StatusBarText = "Refreshing file list..."

            GetBackupFiles()

            tlBackupFiles.ExpandAll()

        Catch ex As Exception
            Throw ex
        Finally
            ' The Finally block runs on every path, so the wait dialog is closed and the
            ' completion message is shown even after a step has shown its own error message.
            My.Forms.MainForm.HideNewWaitDialog()
            Me.StatusBarText = "Ready..."
            XtraMessageBox.Show("Backup completed", "Jallevio Allied Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub DatabaseBackup()

        ' The cursor in use is saved here so the Finally block can put it back whether or not the
        ' backup throws.
        Dim currentCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor

            Try
                ' Writes into the saved backup folder, not the folder typed into the text box.
                presenter.DatabaseBackup(My.MyApplication.MPS.DatabaseBackupLocation, True)
            Catch ex As Exception
                My.Forms.MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("Error creating backup" & Environment.NewLine & ex.Message, "Backup Failed",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Finally
            Cursor.Current = currentCursor
        End Try

    End Sub

    ''' <summary>
    ''' Only the local document store is backed up here. The network branch in BackupDocuments is
    ''' not reached from this path.
    ''' </summary>
    Private Sub DocumentsBackup()
        Dim currentCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor

            StatusBarText = "Backing up local documents..."
            Me.BackupDocuments(STR_Local)

        Finally
            Cursor.Current = currentCursor
        End Try

    End Sub

    ''' <summary>
    ''' Maps the type constant to its document root. Any other value leaves the root empty, which
    ''' the check below then treats as a missing folder.
    ''' </summary>
    Private Sub BackupDocuments(DBType As String)
        Dim DocsRoot As String = String.Empty
        Select Case DBType
            Case STR_Local
                DocsRoot = DocumentStorageLocal
            Case STR_Network
                DocsRoot = DocumentStorageNetwork
        End Select

        ' An empty or missing document folder is reported and skipped without calling the
        ' presenter.
        If Len(DocsRoot) = 0 OrElse Not My.Computer.FileSystem.DirectoryExists(DocsRoot) Then
            My.Forms.MainForm.HideNewWaitDialog()
            XtraMessageBox.Show(String.Format("{0} document location does not exist", DBType), "Directory does not exist", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try


            presenter.DocumentBackup(DocsRoot, DBType)


        Catch ex As Exception
            My.Forms.MainForm.HideNewWaitDialog()
            XtraMessageBox.Show("Document backup failed" & ControlChars.CrLf & ex.Message, "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' These read-only properties expose the current MPS paths to the presenter through the view
    ''' interface, so each read reflects the latest saved settings.
    ''' </summary>
    Public ReadOnly Property DocumentStorageLocal As String Implements IOptions_DatabaseBackup.DocumentStorageLocal
        Get
            Return My.MyApplication.MPS.LocalDocumentFolder
        End Get
    End Property

    Public ReadOnly Property DocumentStorageNetwork As String Implements IOptions_DatabaseBackup.DocumentStorageNetwork
        Get
            Return My.MyApplication.MPS.RemoteDocumentPath
        End Get
    End Property

    Public ReadOnly Property SettingsAndTemplatesLocation As String Implements IOptions_DatabaseBackup.SettingsAndTemplatesLocation
        Get
            Return My.MyApplication.MPS.TemplateLocation
        End Get
    End Property

    ''' <summary>
    ''' Backs up settings and templates. The per-user user.config is copied from the application
    ''' data folder into the template folder, and then the presenter runs its settings backup on
    ''' that folder.
    ''' </summary>
    Private Sub TemplateSettingsBackup()
        Dim currentCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor

            Try

                StatusBarText = "Backing up Settings and Templates..."

                ' The overwrite flag is True, so each backup replaces the copy left by the
                ' previous one.
                File.Copy(Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "user.config"),
               Path.Combine(SettingsAndTemplatesLocation, "user.config"), True)

                presenter.SettingsBackup(SettingsAndTemplatesLocation)

            Catch ex As Exception
                My.Forms.MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("""Templates and Settings"" backup failed" & ControlChars.CrLf & ex.Message, "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)


            End Try

        Finally
            Cursor.Current = currentCursor
        End Try
    End Sub

    Private Sub btnDBBackup_Click(sender As Object, e As EventArgs) Handles btnDBBackup.Click

        ' The button always requests all three kinds of backup.
        Backup(True, True, True)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Offers a folder picker that starts at the network document path. It returns the chosen
    ''' folder, or an empty string when cancelled, which callers treat as abandoning the restore.
    ''' </summary>
    Private Function GetRestoreLocation() As String

        Dim FileLocation As String = String.Empty

        FileLocation = My.MyApplication.MPS.RemoteDocumentPath


        Dim fileBrowser As New FolderBrowserDialog
        With fileBrowser
            .Description = "Select a location to restore Backup"
            .SelectedPath = FileLocation
            .ShowNewFolderButton = True
            ' Any result other than Cancel is taken as a choice.
            If fileBrowser.ShowDialog() <> DialogResult.Cancel Then
                FileLocation = fileBrowser.SelectedPath
            Else
                FileLocation = String.Empty
            End If
        End With
        fileBrowser.Dispose()

        Return FileLocation

    End Function

    Public ReadOnly Property BackupLocation As String Implements IOptions_DatabaseBackup.BackupLocation
        Get
            Return My.MyApplication.MPS.DatabaseBackupLocation
        End Get
    End Property
    Private Sub tlBackupFiles_KeyDown(sender As Object, e As KeyEventArgs) Handles tlBackupFiles.KeyDown

        If e.KeyCode = Keys.Delete Then

            Me.DeleteBackupFile()

        End If

    End Sub

    ''' <summary>
    ''' Tells whether the configured SQL server runs on this machine. Only then are the network
    ''' database and document backups listed.
    ''' </summary>
    Private Function DBServerIsLocal() As Boolean
        Dim myComputerName = My.Computer.Name

        Dim SQLDBServer = My.MyApplication.MPS.LocalSQLServer

        ' Matches ".", "(local)" or the machine name as a prefix, so "PC1\SQLEXPRESS" on a machine
        ' named PC1 counts as local. StartsWith is case-sensitive here, so "pc1\..." would not
        ' match "PC1".
        If SQLDBServer.StartsWith(".") Or SQLDBServer.StartsWith("(local)") Or SQLDBServer.StartsWith(myComputerName) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The list is built when the page loads and again after each backup or delete.
    ''' </summary>
    Private Sub Options_DatabaseBackup_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetBackupFiles()
    End Sub


End Class
End Namespace
