' Options page for the Tyro EFTPOS integration: it loads the enabled flag and site, merchant and
' terminal identifiers into editors, and saves them back. LoadSettings must run before
' SaveSettings, because it records the starting enabled state that SaveSettings compares against.
' ApplyChanges simply delegates to SaveSettings. The buttons query the adapter version and launch
' the installed adapter's configuration program.
Imports CalteBex
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class Options_Tyro
    Implements MPPresenter.IOptionsBase

    ''' <summary>
    ''' Enabled state as loaded, so SaveSettings writes the database option only when the user
    ''' actually changed it.
    ''' </summary>
    Dim TyroOldValue As Boolean

    Public Sub LoadSettings() Implements MPPresenter.IOptionsBase.LoadSettings
        TyroEnabledCheckbox.Checked = Config.TyroEftposEnabled()
        ' Taken after the checkbox is assigned, so it mirrors the stored value rather than the
        ' designer default.
        TyroOldValue = TyroEnabledCheckbox.Checked
        TyroSiteReferenceTextEdit.EditValue = My.MyApplication.MPS.TyroSiteReference
        TyroMIDTextEdit.EditValue = My.MyApplication.MPS.TyroMerchantID
        TyroTIDTextEdit.EditValue = My.MyApplication.MPS.TyroTerminalID

    End Sub

    Public Sub SaveSettings() Implements MPPresenter.IOptionsBase.SaveSettings
        My.MyApplication.MPS.TyroSiteReference = CStr(TyroSiteReferenceTextEdit.EditValue)
        ' Example: loaded False, user ticks the box, so "True" is written and the adapter is
        ' created; unticking only writes "False".
        If TyroOldValue <> TyroEnabledCheckbox.Checked Then
            Config.setDBOptionValue("TyroEftposEnabled", TyroEnabledCheckbox.Checked.ToString)
            If TyroEnabledCheckbox.Checked Then
                MainForm.TyroAdapterCreate()
            End If
        End If

    End Sub

    Private Sub btnTyroVersion_Click(sender As System.Object, e As System.EventArgs) Handles btnTyroVersion.Click

        MainForm.TAdapter.VersionNumber()

    End Sub

    Private Sub btnTyroAdapter_Click(sender As System.Object, e As System.EventArgs) Handles btnTyroAdapter.Click
        Dim sConfig As String = Config.TyroInstallLocation()
        ' Stops before Path.Combine, which would otherwise yield a bare relative
        ' "Configuration.exe".
        If IsNothing(sConfig) OrElse sConfig.Equals(String.Empty) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Tyro Adapter Installation not found", "Tyro not installed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        sConfig = System.IO.Path.Combine(sConfig, "Configuration.exe")
        ' Checked first so the user sees the full searched path instead of a Process.Start
        ' exception.
        If Not My.Computer.FileSystem.FileExists(sConfig) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Tyro Configuration program not found in {0}", sConfig), "Tyro not installed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Process.Start(sConfig)


    End Sub

    Private Sub lnkTyroMPHelp_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkTyroMPHelp.OpenLink
        System.Diagnostics.Process.Start("http://help.example/OptTyro.htm")
    End Sub

    Private Sub lnkTyroAdapterHelp_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkTyroAdapterHelp.OpenLink
        System.Diagnostics.Process.Start("http://help.example/TyroTerm.htm")
    End Sub

    Private Sub TyroEnabledCheckbox_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles TyroEnabledCheckbox.EditValueChanged
        ' Greys out the Tyro fields whenever the integration is unticked.
        TyroLayoutGroup.Enabled = TyroEnabledCheckbox.Checked
    End Sub

    Public Function ApplyChanges() As Boolean Implements MPPresenter.IOptionsBase.ApplyChanges


        SaveSettings()


    End Function
End Class
End Namespace
