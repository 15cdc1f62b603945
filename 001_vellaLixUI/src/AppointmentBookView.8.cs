/*
 * Moves the secure message file in the grid's focused row into an Archive subfolder of the
 * incoming secure messages folder once the user confirms. The folder is created if missing,
 * clashing names get an increasing numeric suffix, and any error is shown in a message box.
 */
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, MPPresenter.IAppointmentsReminders, IPractitionerSchedule
    {
internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvSecureMessages { get; set; }
/// <summary>
/// Holds each row's file path, which the archive handler reads from the focused row.
/// </summary>
internal virtual DevExpress.XtraGrid.Columns.GridColumn colFilePath { get; set; }


        public delegate void ShowNotifyEventHandler(string Title, string Message, Color BackColor);
        public delegate void UpdateSecureMessagingIncomingCount();
        private void repobtnArchive_ButtonClick(System.Object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            string archiveFolder = Path.Combine(MPS.SecureMessagesIncomingFolder, "Archive");

            try
            {
                // Check the Archive Folder Exists
                if (!My.MyProject.Computer.FileSystem.DirectoryExists(archiveFolder))
                {
                    // The folder is created before the user is asked, so it can exist even if the
                    // move is cancelled.
                    My.MyProject.Computer.FileSystem.CreateDirectory(archiveFolder);
                }

                // Get the current file
                string filePath = gvSecureMessages.GetFocusedRowCellValue(colFilePath).ToString();
                // Set File
                string archiveFileNameFull =My.MyProject.Computer.FileSystem.GetFileInfo(filePath).Name;
                // The base name and extension are kept apart so a counter can go between them when
                // the name is already taken.
                string archiveFileName = Path.GetFileNameWithoutExtension(filePath);
                string ext = Path.GetExtension(filePath);

                string archivePath = Path.Combine(archiveFolder, archiveFileNameFull);


                // ask user if they are sure
                if (XtraMessageBox.Show("Move " + archiveFileNameFull + " to the Archive folder?", "Archive File?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == System.Windows.Forms.DialogResult.OK)
                {
                    int inc = 0;
                    // For example, if report.pdf and report_1.pdf both exist, the loop stops at
                    // report_2.pdf.
                    while (My.MyProject.Computer.FileSystem.FileExists(archivePath))
                    {
                        inc++;
                        archiveFileNameFull = string.Format("{0}_{1}{2}", archiveFileName, inc, ext);
                        archivePath = Path.Combine(archiveFolder, archiveFileNameFull);
                    }

                    // move file to archie folder
                    My.MyProject.Computer.FileSystem.MoveFile(filePath, archivePath);
                }
            }
            catch (Exception ex)
            {
                // Any exception, from reading the row, creating the folder or moving the file, is
                // shown with its stack trace instead of propagating.
                XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error Archiving file", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

        }
    }
}
