' Provides the system options page: one low-graphics checkbox kept in the shared MPS settings
' object, plus buttons that start helper programs from the application folder. LoadSettings copies
' the flag into the checkbox and SaveSettings writes it back; ApplyChanges goes through
' SaveSettings. Reindex runs a hidden updater and waits for it behind a wait dialog, and the
' layout reset runs only after the user confirms.
Imports System.ComponentModel
Imports System.IO
Imports CalteBex
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class Options_System
    Implements IOptionsBase

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub btnOpenBPAlliedSettings_Click(sender As Object, e As EventArgs) Handles btnOpenBPAlliedSettings.Click
        Dim sBPSettingsExe As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "MPSettings.exe")
        ' Process.Start raises Win32Exception when the file cannot be found or started, so the
        ' warning about closing the app appears only after a successful launch; other exception
        ' types are not caught here.
        Try
            Process.Start(sBPSettingsExe)
            DevExpress.XtraEditors.XtraMessageBox.Show("Please close Jallevio Allied before making any changes in 'Jallevio Allied Settings'", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As System.ComponentModel.Win32Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Jallevio Allied Settings program not found", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnReindex_Click(sender As Object, e As EventArgs) Handles btnReindex.Click
        ' The dialog opens before the Try, so each exit path hides it: the Catch hides it and
        ' leaves early, so the completion message is skipped.
        MainForm.ShowNewWaitDialog("Reindex in progress...")
        Try
            Dim pi As New ProcessStartInfo

            With pi
                .FileName = Path.Combine(Windows.Forms.Application.StartupPath, "MPNetworkDBUpdater.exe")
                ' Passes the local server, database name, user and password to the updater,
                ' followed by the /REINDEX switch.
                .Arguments = String.Format(" /I {0} /D {1} /U {2} /P {3} /REINDEX",
                                           Config.getLocalSQLServer,
                                           Config.getLocalDBName,
                                           Config.getLocalDBUsername,
                                           Config.getLocalDBPassword)
                .WindowStyle = ProcessWindowStyle.Hidden
                Dim objProcess As Process
                objProcess = Process.Start(pi)
                ' Blocks the UI thread until the updater exits, which is why the wait dialog stays
                ' up. The exit code is not read, so the completion message appears whenever the
                ' process started.
                objProcess.WaitForExit()
            End With
        Catch ex As Exception
            MainForm.HideNewWaitDialog()
            DevExpress.XtraEditors.XtraMessageBox.Show("Error during reindex process..." & vbCrLf & ex.Message, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        MainForm.HideNewWaitDialog()
        DevExpress.XtraEditors.XtraMessageBox.Show("Please close and re-open Jallevio Allied to complete the reindex process", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        chkLowGraphicsMode.EditValue = My.MyApplication.MPS.LowGraphicsMode
    End Sub

    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        ' CBool turns a Nothing EditValue into False.
        My.MyApplication.MPS.LowGraphicsMode = CBool(chkLowGraphicsMode.EditValue)
    End Sub

    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        SaveSettings()
    End Function

    Private Sub btnResetLayouts_Click(sender As Object, e As EventArgs) Handles btnResetLayouts.Click
        If DevExpress.XtraEditors.XtraMessageBox.Show("This action will reset Report, Toolbar and Screen layouts to their default settings (excl. Client Details Layout)" & vbCrLf &
                                                      "Please close all screens before continuing.", "Jallevio Allied", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.OK Then

            ' Resets layouts for the current user only, located through the UserFiles setting and
            ' that user's ID.
            Config.ResetLayouts(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID)
        End If
    End Sub

    Private Sub btnBPAlliedSystemRequirements_Click(sender As Object, e As EventArgs) Handles btnBPAlliedSystemRequirements.Click

        Dim sBPSystemRequirementsExe As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "BPSystemReq.exe")
        Try
            ' No follow-up message is shown on success, unlike the settings launcher.
            Process.Start(sBPSystemRequirementsExe)
        Catch ex As System.ComponentModel.Win32Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Jallevio Allied System Requirements program not found", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
End Class
End Namespace
