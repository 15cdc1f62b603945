' Options page that mirrors two settings, the update check on startup and error report sending,
' between checkbox editors and the shared MPS settings object. LoadSettings fills the editors, and
' SaveSettings, also run by ApplyChanges, writes them back.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class Options_ErrorReporting
    Implements IOptionsBase

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        chkCheckForUpdates.EditValue = My.MyApplication.MPS.CheckForUpdatesOnStartup
        chkSendErrorEmail.EditValue = My.MyApplication.MPS.SendErrorReport
    End Sub
    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        With My.MyApplication.MPS
            ' CBool turns an editor value of Nothing into False, so an unset checkbox saves as
            ' off.
            .CheckForUpdatesOnStartup = CBool(chkCheckForUpdates.EditValue)
            .SendErrorReport = CBool(chkSendErrorEmail.EditValue)
        End With
    End Sub

    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        SaveSettings()
    End Function


End Class
End Namespace
