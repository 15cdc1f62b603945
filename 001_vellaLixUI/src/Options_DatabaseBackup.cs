/*
 * Shows the backup and restore options page: it reads and writes the backup folder and the "do not
 * prompt on shutdown" flag through the shared settings object, and lists the backup files found in
 * that folder as a two-level tree of folder rows and file rows. The tree is rebuilt by
 * GetBackupFiles on Load, after a backup, and after a delete. The Backup button runs the database,
 * documents and settings backups in turn through the presenter. Restore reads the selected file
 * row and the caption of its root folder, asks the user to confirm, and hands the path to the
 * presenter. A database restore that succeeds shuts the application down.
 */
using System;
using System.ComponentModel;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraTreeList;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    /// <summary>This is a UI class used to configure the database backup options</summary>
    public partial class Options_DatabaseBackup : XtraUserControl, IOptionsBase, IOptions_DatabaseBackup
    {
        /// <summary>
        /// Captions of the three root folder rows (Databases, Documents, Settings) and the server
        /// type values (Local, Network). The restore switch matches a root caption against these
        /// constants, so a caption and its constant must stay identical.
        /// </summary>
        private const string STR_Local = "Local";
        private const string STR_Databases = "Databases";
        private const string STR_Documents = "Documents";
        private const string STR_Settings = "Settings";
        private const string STR_Network = "Network";

        /// <summary>
        /// Created in the constructor with this control as its view, and used for every backup,
        /// restore and document call.
        /// </summary>
        private Options_DatabaseBackupPresenter presenter;

        public Options_DatabaseBackup() : base()
        {
            // The Load handler is attached before the controls exist, but it only runs once the
            // control is shown, by which point InitializeComponent has finished.
            this.Load += Options_DatabaseBackup_Load;
            InitializeComponent();
            // The presenter is created after InitializeComponent, so the controls it may reach
            // through the view already exist.
            presenter = new Options_DatabaseBackupPresenter(this);
        }

        /// <summary>
        /// Copies the stored backup folder and prompt flag into the editors. SaveSettings later
        /// writes them back in the same pairing.
        /// </summary>
        public void LoadSettings()
        {
            MPSettings mps = MyApplication.MPS;
            DBBackupLocationTextEdit.EditValue = mps.DatabaseBackupLocation;
            chkDoNotPromptOnShutdown.EditValue = mps.DoNotPromptOnShutdown;
            mps = null;
        }

        /// <summary>
        /// Writes the editor values back to the shared settings object. Conversions turns a null
        /// EditValue into an empty string or false rather than throwing.
        /// </summary>
        public void SaveSettings()
        {
            MPSettings mps = MyApplication.MPS;
            mps.DatabaseBackupLocation = Conversions.ToString(DBBackupLocationTextEdit.EditValue);
            mps.DoNotPromptOnShutdown = Conversions.ToBoolean(chkDoNotPromptOnShutdown.EditValue);
        }

        /// <summary>Save the backup settings and request any restart</summary>
        public bool ApplyChanges()
        {
            // Settings are saved first. The flag is then left at its default of false, so applying
            // this page never asks for a restart.
            SaveSettings();
            bool RestartApp = default;
            return RestartApp;
        }

        /// <summary>
        /// Rebuilds the tree from the backup folder. Rows 1 to 3 are root folders with ParentID 0.
        /// Rows 4 to 7 are subfolders whose ParentID points to root 1 or 2. Each file row gets an
        /// ID from 8 upward and a ParentID naming one of those folders.
        /// </summary>
        private void GetBackupFiles()
        {
            // These run before the location check, so the tree and the Restore button are enabled
            // even when no backup folder is set.
            tlBackupFiles.OptionsBehavior.Editable = false;
            btnRestore.Enabled = true;
            tlBackupFiles.Enabled = true;
            // With an empty backup location nothing is cleared or reloaded, and the tree keeps
            // whatever rows it already had.
            if (Operators.CompareString(MyApplication.MPS.DatabaseBackupLocation, "", false) != 0)
            {
                // ID is the primary key with a unique constraint. Clearing first lets the same
                // folder IDs 1 to 7 be added again on every refresh without a constraint error.
                dsBackupFiles.Clear();
                string sLocation = MyApplication.MPS.DatabaseBackupLocation;
                if (My.MyProject.Computer.FileSystem.DirectoryExists(sLocation))
                {
                    int i = 1;
                    do
                    {
                        var folderRow = tblBackupFiles.NewRow();
                        folderRow[0] = i;
                        // Every folder row defaults to ParentID 0. Cases 4 to 7 then overwrite it
                        // with the ID of the root folder they belong under.
                        folderRow[1] = 0;
                        switch (i)
                        {
                            case 1:
                                {
                                    folderRow[1] = 0;
                                    folderRow[2] = 13;
                                    folderRow[3] = STR_Databases;
                                    break;
                                }
                            case 2:
                                {
                                    folderRow[1] = 0;
                                    folderRow[2] = 12;
                                    folderRow[3] = STR_Documents;
                                    break;
                                }
                            case 3:
                                {
                                    folderRow[1] = 0;
                                    folderRow[2] = 14;
                                    folderRow[3] = STR_Settings;
                                    break;
                                }

                            case 4:
                                {
                                    folderRow[1] = 1;
                                    folderRow[2] = 16;
                                    folderRow[3] = "Local Datastore";
                                    break;
                                }

                            // The Network Database folder only gets its ParentID, image value and
                            // caption when DBServerIsLocal is true. Otherwise the row is still
                            // added with ParentID 0 and no caption.
                            case 5:
                                {
                                    if (DBServerIsLocal())
                                    {
                                        folderRow[1] = 1;
                                        folderRow[2] = 15;
                                        folderRow[3] = "Network Database";
                                    }

                                    break;
                                }

                            case 6:
                                {
                                    folderRow[1] = 2;
                                    folderRow[2] = 19;
                                    folderRow[3] = "Local Documents";
                                    break;
                                }

                            // Same rule as case 5: the Network Documents caption and parent are
                            // only filled in when the database server is on this machine.
                            case 7:
                                {
                                    if (DBServerIsLocal())
                                    {
                                        folderRow[1] = 2;
                                        folderRow[2] = 18;
                                        folderRow[3] = "Network Documents";
                                    }

                                    break;
                                }

                        }

                        dsBackupFiles.Tables[0].Rows.Add(folderRow);
                        i = checked(i + 1);
                    }
                    while (i <= 7);
                    // File IDs start at 8 so they never collide with the seven folder IDs.
                    int j = 8;
                    using (var filesEnum = My.MyProject.Computer.FileSystem.GetFiles(sLocation).GetEnumerator())
                    {
                        while (filesEnum.MoveNext())
                        {
                            string s = filesEnum.Current;
                            // Strips the folder and its separator to leave the bare file name. For
                            // example, location "C:\B" with file "C:\B\mpdb_local_1.bak" gives
                            // "mpdb_local_1.bak".
                            string name = s.Substring(checked(Strings.Len(sLocation) + 1));
                            var row = tblBackupFiles.NewRow();
                            // The prefix is compared in lower case. Names shorter than four
                            // characters get an empty prefix and match no branch.
                            string nameStart = name.Length >= 4 ? name.Substring(0, 4).ToLower() : string.Empty;
                            if (Operators.CompareString(nameStart, "mpdb", false) == 0)
                            {
                                // For "mpdb_local_1.bak", characters 5 to 9 are "local". For
                                // "mpdb_network_1.bak" they are "netwo". The length guard of 10
                                // keeps Substring from throwing on short names.
                                string nameType = name.Length >= 10 ? name.Substring(5, 5).ToLower() : string.Empty;
                                if (Operators.CompareString(nameType, "local", false) == 0)
                                {
                                    row[0] = j;
                                    // Local database files hang under folder row 4 (Local
                                    // Datastore).
                                    row[1] = 4;
                                    row[2] = 3;
                                    row[3] = name;
                                    row[4] = s;
                                    row[5] = My.MyProject.Computer.FileSystem.GetFileInfo(s).CreationTime;
                                }
                                else if (Operators.CompareString(nameType, "netwo", false) == 0)
                                {
                                    if (DBServerIsLocal())
                                    {
                                        row[0] = j;
                                        // Network database files go under row 5, and only when the
                                        // server is local, matching the rule for that folder's
                                        // caption.
                                        row[1] = 5;
                                        row[2] = 4;
                                        row[3] = name;
                                        row[4] = s;
                                        row[5] = My.MyProject.Computer.FileSystem.GetFileInfo(s).CreationTime;
                                    }
                                }
                            }
                            else if (Operators.CompareString(nameStart, "mpdo", false) == 0)
                            {
                                // Document names carry a longer prefix. In "mpdocs_local..."
                                // characters 7 to 11 are "local", and in "mpdocs_network..." they
                                // are "netwo", hence the start index 7 and the guard of 12.
                                string nameType = name.Length >= 12 ? name.Substring(7, 5).ToLower() : string.Empty;
                                if (Operators.CompareString(nameType, "local", false) == 0)
                                {
                                    row[0] = j;
                                    row[1] = 6;
                                    row[2] = 0;
                                    row[3] = name;
                                    row[4] = s;
                                    row[5] = My.MyProject.Computer.FileSystem.GetFileInfo(s).CreationTime;
                                }
                                else if (Operators.CompareString(nameType, "netwo", false) == 0)
                                {
                                    if (DBServerIsLocal())
                                    {
                                        row[0] = j;
                                        row[1] = 7;
                                        row[2] = 1;
                                        row[3] = name;
                                        row[4] = s;
                                        row[5] = My.MyProject.Computer.FileSystem.GetFileInfo(s).CreationTime;
                                    }
                                }
                            }
                            else if (Operators.CompareString(nameStart, "mpse", false) == 0)
                            {
                                // Any name starting with "mpse" goes under the Settings root (ID
                                // 3), with no local or network split.
                                row[0] = j;
                                row[1] = 3;
                                row[2] = 2;
                                row[3] = name;
                                row[4] = s;
                                row[5] = My.MyProject.Computer.FileSystem.GetFileInfo(s).CreationTime;
                            }

                            // Only rows that one of the branches above filled in have an ID, so
                            // unrecognised files are dropped here.
                            if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[0])))
                            {
                                tblBackupFiles.Rows.Add(row);
                            }

                            // j advances for every file, kept or not, so file IDs can have gaps.
                            // They stay unique, which is all the primary key needs.
                            j = checked(j + 1);
                        }
                    }

                    tlBackupFiles.DataMember = ""; // If this is set then the data doesn't display
                    // Binding to the table view lets the tree nest rows through their ID and
                    // ParentID values. ExpandAll then opens every folder.
                    tlBackupFiles.DataSource = dsBackupFiles.Tables[0].DefaultView;
                    tlBackupFiles.ExpandAll();
                }
            }
        }

        /// <summary>Restores Backup Files to the original location</summary>
        private void btnRestore_Click(object sender, EventArgs e)
        {
            if (tlBackupFiles.Selection is object)
            {
                // Folder rows have no BackupFilePath, so selecting a folder instead of a file ends
                // here with a warning.
                if (tlBackupFiles.Selection[0].GetValue(colBackupFilePath) is null || Information.IsDBNull(RuntimeHelpers.GetObjectValue(tlBackupFiles.Selection[0].GetValue(colBackupFilePath))))
                {
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    XtraMessageBox.Show("Please select a file to Restore before clicking the Restore button", "No file Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    return;
                }

                string FilePath = Conversions.ToString(tlBackupFiles.Selection[0].GetValue(colBackupFilePath));
                // The root node's caption (Databases, Documents or Settings) decides which restore
                // path follows, and it is also passed to the presenter as the kind of backup.
                string BackupFile = Conversions.ToString(tlBackupFiles.Selection[0].RootNode.GetValue(colBackupFile));
                string ServerType = string.Empty;
                // ServerType is chosen from the file name. For example, "...\mpdb_network_1.bak"
                // under Databases gives "Network". A file under Databases or Documents whose name
                // fits neither pattern ends the restore. For Settings, ServerType stays empty.
                switch (BackupFile ?? "")
                {
                    case STR_Databases:
                        {
                            if (FilePath.ToLower().Contains("mpdb_local"))
                            {
                                ServerType = STR_Local;
                            }
                            else if (FilePath.ToLower().Contains("mpdb_network"))
                            {
                                ServerType = STR_Network;
                            }
                            else
                            {
                                StatusBarText = "Ready...";
                                return;
                            }

                            break;
                        }

                    case STR_Documents:
                        {
                            if (FilePath.ToLower().Contains("mpdocs_local"))
                            {
                                ServerType = STR_Local;
                            }
                            else if (FilePath.ToLower().Contains("mpdocs_network"))
                            {
                                ServerType = STR_Network;
                            }
                            else
                            {
                                StatusBarText = "Ready...";
                                return;
                            }

                            My.MyProject.Forms.MainForm.HideNewWaitDialog();
                            // Yes keeps the original location and No opens a folder picker.
                            // Cancel, or cancelling the picker, ends the restore before the final
                            // confirmation.
                            switch (MessageBox.Show("Restore the Documents to their original location?" + "\r\n\r\n" + "Select Yes to continue or No to choose an alternate location", "Restore documents", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
                            {
                                case DialogResult.Cancel:
                                    {
                                        XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                        return;
                                    }

                                case DialogResult.No:
                                    {
                                        if (Operators.CompareString(GetRestoreLocation(), string.Empty, false) == 0)
                                        {
                                            XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                            return;
                                        }

                                        break;
                                    }

                                case DialogResult.Yes:
                                    {
                                        break;
                                    }
                            }

                            break;
                        }

                    case STR_Settings:
                        {
                            // Settings restores ask the same Yes/No/Cancel question as documents.
                            // Unlike that branch, a cancel here also resets the status bar text.
                            switch (MessageBox.Show("Restore the Documents to their original location?" + "\r\n\r\n" + "Select Yes to continue or No to choose an alternate location", "Restore documents", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
                            {
                                case DialogResult.Cancel:
                                    {
                                        XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                        StatusBarText = "Ready...";
                                        return;
                                    }

                                case DialogResult.No:
                                    {
                                        if (Operators.CompareString(GetRestoreLocation(), string.Empty, false) == 0)
                                        {
                                            XtraMessageBox.Show("No restore location selected", "Cancel restore", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                            StatusBarText = "Ready...";
                                            return;
                                        }

                                        break;
                                    }

                                case DialogResult.Yes:
                                    {
                                        break;
                                    }
                            }

                            break;
                        }
                }

                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                // The last confirmation defaults to No (Button2), so pressing Enter does not
                // overwrite data.
                if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Warning! If you click 'Yes' to continue, your {0} will be overwritten from the Backup File you have selected and Bp Allied will shutdown.", BackupFile) + "\r\n\r\n" + "Are you sure you wish to continue?", "Confirm Restoration", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
                {
                    // The wait dialog covers only the presenter call and is hidden again before
                    // any result message.
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Restoring data...");
                    bool restored = presenter.RestoreFile(FilePath, BackupFile, ServerType);
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    // Only a successful restore of the Databases root closes the application.
                    // Documents and settings restores leave it running.
                    if (restored && Operators.CompareString(BackupFile, STR_Databases, false) == 0)
                    {
                        StatusBarText = "Ready...";
                        DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Bp Allied must immediately close to finalise the Restoration of your {0}", BackupFile), "Bp Allied Closing now", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                        MyApplication.ShutdownApplication();
                    }
                }
                else
                {
                    StatusBarText = "Ready...";
                }
            }
        }

        /// <summary>
        /// Write-only property. It sets the left status bar caption of the open form named
        /// MainForm, then calls DoEvents so the new text paints while long work continues on the UI
        /// thread.
        /// </summary>
        public string StatusBarText
        {
            set
            {
                ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).statBarLeft.Caption = value;
                Application.DoEvents();
            }
        }

        private void DeleteBackupFile()
        {
            // Only file rows have a path, so pressing Delete or choosing Delete with a folder
            // selected does nothing.
            if (tlBackupFiles.Selection is object && !Information.IsDBNull(RuntimeHelpers.GetObjectValue(tlBackupFiles.Selection[0].GetValue(colBackupFilePath))))
            {
                string FilePath = Conversions.ToString(tlBackupFiles.Selection[0].GetValue(colBackupFilePath));

                // Send the File to the recycle bin
                My.MyProject.Computer.FileSystem.DeleteFile(FilePath, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing);
                // The tree is rebuilt from disk, so the deleted file disappears from the list. If
                // the user cancels the delete, DoNothing means no exception is raised and the
                // rebuild still runs.
                GetBackupFiles();
            }
        }

        /// <summary>
        /// Context menu Delete and the Delete key in the tree both go through DeleteBackupFile.
        /// </summary>
        private void btnDelete_Click(object sender, EventArgs e)
        {
            DeleteBackupFile();
        }

        private void btnDBBackupLocationSelect_Click(object sender, EventArgs e)
        {
            // Cancelling the picker returns the current text, so the location is left unchanged.
            DBBackupLocationTextEdit.Text = GetFileLocation("for your backup files", DBBackupLocationTextEdit.Text);
        }

        /// <summary>
        /// Returns the folder chosen in a browser dialog, or CurrentPath when the dialog is not
        /// confirmed with OK. ForWhat fills in the dialog's description text.
        /// </summary>
        private string GetFileLocation(string ForWhat, string CurrentPath)
        {
            string result;
            var folderBrowserDialog = new FolderBrowserDialog();
            folderBrowserDialog.Description = string.Format("Select the location {0}", ForWhat);
            if (folderBrowserDialog.ShowDialog() == DialogResult.OK)
            {
                result = folderBrowserDialog.SelectedPath;
            }
            else
            {
                result = CurrentPath;
            }

            return result;
        }

        /// <summary>Backup Everything or partial backups</summary>
        /// <param name="Database"></param>
        /// <param name="Documents"></param>
        /// <param name="TemplatesSettings"></param>
        private void Backup(bool Database, bool Documents, bool TemplatesSettings)
        {
            // The parts run in the order database, documents, then settings. Each one catches and
            // reports its own errors, so a failure in one does not stop the next.
            try
            {
                if (Database)
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Backing up database...");
                    DatabaseBackup();
                }

                if (Documents)
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Backing up documents...");
                    DocumentsBackup();
                }

                if (TemplatesSettings)
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Backing up settings...");
                    TemplateSettingsBackup();
                }

                // The list is rebuilt from disk after the backup so the new files appear in it.
                StatusBarText = "Refreshing file list...";
                GetBackupFiles();
                tlBackupFiles.ExpandAll();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var ex2 = ex;
                throw ex2;
            }
            finally
            {
                // Because this is a finally block, the wait dialog is hidden, the status bar is
                // reset and the message box is shown whether or not the try block threw.
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                StatusBarText = "Ready...";
                DevExpress.XtraEditors.XtraMessageBox.Show("Backup completed", "Bp Allied Backup", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        private void DatabaseBackup()
        {
            // The previous cursor is saved so the finally block can restore it even if the error
            // message box itself throws.
            Cursor prevCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                try
                {
                    // Backs up to the folder stored in settings, not the one in the text box, so a
                    // newly picked folder only takes effect after SaveSettings.
                    presenter.DatabaseBackup(MyApplication.MPS.DatabaseBackupLocation, true);
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    var ex2 = ex;
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    // The error is reported and cleared here and not rethrown, so Backup goes on
                    // to the documents step.
                    DevExpress.XtraEditors.XtraMessageBox.Show("Error creating backup" + Environment.NewLine + ex2.Message, "Backup Failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    ProjectData.ClearProjectError();
                }
            }
            finally
            {
                Cursor.Current = prevCursor;
            }
        }

        private void DocumentsBackup()
        {
            Cursor Cursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                StatusBarText = "Backing up local documents...";
                // Only the local document store is backed up here; the network branch of
                // BackupDocuments is not reached from this method.
                BackupDocuments(STR_Local);
            }
            finally
            {
                Cursor.Current = Cursor;
            }
        }

        private void BackupDocuments(string DBType)
        {
            string DocumentStorage = string.Empty;
            // An unknown DBType leaves DocumentStorage empty, which the check below treats the
            // same as a missing folder.
            switch (DBType ?? "")
            {
                case STR_Local:
                    {
                        DocumentStorage = DocumentStorageLocal;
                        break;
                    }

                case STR_Network:
                    {
                        DocumentStorage = DocumentStorageNetwork;
                        break;
                    }
            }

            // When the folder is unset or missing, the user is told and the presenter is never
            // called.
            if (Strings.Len(DocumentStorage) == 0 || !My.MyProject.Computer.FileSystem.DirectoryExists(DocumentStorage))
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("{0} document location does not exist", DBType), "Directory does not exist", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            try
            {
                presenter.DocumentBackup(DocumentStorage, DBType);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var ex2 = ex;
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                DevExpress.XtraEditors.XtraMessageBox.Show("Document backup failed" + "\r\n" + ex2.Message, "Bp Allied", MessageBoxButtons.OK, MessageBoxIcon.Error);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Folder used for Local document backups.
        /// </summary>
        public string DocumentStorageLocal
        {
            get
            {
                return MyApplication.MPS.LocalDocumentFolder;
            }
        }

        /// <summary>
        /// Folder used for Network document backups.
        /// </summary>
        public string DocumentStorageNetwork
        {
            get
            {
                return MyApplication.MPS.RemoteDocumentPath;
            }
        }

        /// <summary>
        /// Destination of the user.config copy and the folder passed to the presenter's settings
        /// backup.
        /// </summary>
        public string SettingsAndTemplatesLocation
        {
            get
            {
                return MyApplication.MPS.TemplateLocation;
            }
        }

        private void TemplateSettingsBackup()
        {
            Cursor prevCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                try
                {
                    StatusBarText = "Backing up Settings and Templates...";
                    // Copies the per-user application data user.config into the templates folder,
                    // overwriting any earlier copy. If the copy fails, the presenter's settings
                    // backup in the same try is skipped.
                    File.Copy(Path.Combine(My.MyProject.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "user.config"), Path.Combine(SettingsAndTemplatesLocation, "user.config"), true);
                    presenter.SettingsBackup(SettingsAndTemplatesLocation);
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    var ex2 = ex;
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    DevExpress.XtraEditors.XtraMessageBox.Show("\"Templates and Settings\" backup failed" + "\r\n" + ex2.Message, "Bp Allied", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    ProjectData.ClearProjectError();
                }
            }
            finally
            {
                Cursor.Current = prevCursor;
            }
        }

        private void btnDBBackup_Click(object sender, EventArgs e)
        {
            // The button always backs up all three parts.
            Backup(true, true, true);
        }

        /// <summary>
        /// Returns the chosen folder, or an empty string when the dialog is cancelled. Callers
        /// treat an empty string as the user abandoning the restore.
        /// </summary>
        private string GetRestoreLocation()
        {
            string result = string.Empty;
            result = MyApplication.MPS.RemoteDocumentPath;
            var folderBrowserDialog = new FolderBrowserDialog();
            folderBrowserDialog.Description = "Select a location to restore Backup";
            // The dialog opens at the network document path from settings.
            folderBrowserDialog.SelectedPath = result;
            folderBrowserDialog.ShowNewFolderButton = true;
            if (folderBrowserDialog.ShowDialog() != DialogResult.Cancel)
            {
                result = folderBrowserDialog.SelectedPath;
            }
            else
            {
                result = string.Empty;
            }

            // The dialog is disposed explicitly once its result has been read.
            folderBrowserDialog.Dispose();
            return result;
        }

        public string BackupLocation
        {
            get
            {
                return MyApplication.MPS.DatabaseBackupLocation;
            }
        }

        private void tlBackupFiles_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                DeleteBackupFile();
            }
        }

        private bool DBServerIsLocal()
        {
            bool result;
            string LocalIP = My.MyProject.Computer.Name;
            string DBServer = MyApplication.MPS.LocalSQLServer;
            // The server counts as local when its name starts with ".", "(local)" or this
            // computer's name. For example, ".\SQLEXPRESS" gives true. All three tests run because
            // | does not short-circuit.
            if (DBServer.StartsWith(".") | DBServer.StartsWith("(local)") | DBServer.StartsWith(LocalIP))
            {
                result = true;
            }
            else
            {
                result = false;
            }

            return result;
        }

        private void Options_DatabaseBackup_Load(object sender, EventArgs e)
        {
            // Fills the backup list each time the control is loaded.
            GetBackupFiles();
        }
    }
}
