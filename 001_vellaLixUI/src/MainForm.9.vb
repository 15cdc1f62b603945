' Part of the main ribbon form. When a background worker finishes, it can show a tray balloon
' carrying an update message; clicking the balloon opens a maintenance view through the presenter,
' and closing it removes the icon. It also saves popup notes for another user through XPO, opens
' the audit log as an MDI child, and brings the background picture back when the last tab closes.
Imports DevExpress.XtraScheduler
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.Utils.Frames
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports vellaLix.UI.UI
Imports vellaLix.Lib
Imports System.ServiceModel
Imports MPData
Imports vellaLix.MPPresenter
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports MPSync
Imports TelriRa
Imports MPGCal
Imports CalteBex

Namespace vellaLix.UI
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements MPPresenter.IMain, ISyncView, IGCal, ITyro

    'Required by the Windows Form Designer

    Private Sub mbsbgworker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles mbsbgworker.RunWorkerCompleted
        ' An empty string means there is nothing to report. Otherwise a new tray icon is created
        ' on each completion and shows the message for up to 60000 ms. The balloon handlers below
        ' depend on notifyiconMBS being assigned here.
        If mbsUpdateRequired <> "" Then
            notifyiconMBS = New NotifyIcon
            notifyiconMBS.Icon = My.Resources.bpa
            notifyiconMBS.Visible = True
            notifyiconMBS.ShowBalloonTip(60000, "Jallevio Allied", mbsUpdateRequired, ToolTipIcon.Info)
        End If
    End Sub

    Private Sub notifyiconMBS_BalloonTipClicked(sender As Object, e As EventArgs) Handles notifyiconMBS.BalloonTipClicked
        GetMaintenanceView(presenter.GetMaintenanceItem("MBSView"))
    End Sub
    Private Sub notifyiconMBS_BalloonTipClosed(sender As Object, e As EventArgs) Handles notifyiconMBS.BalloonTipClosed
        ' The icon is hidden before the reference is cleared, so it leaves the tray. The next
        ' worker completion creates a fresh icon.
        notifyiconMBS.Visible = False
        notifyiconMBS = Nothing
    End Sub

    Public Sub SendPopup(FromUserID As Integer, ToUserID As Integer, NoteText As String) Implements IGCal.SendPopup '-2.0.20

        ' A separate UnitOfWork on the default data layer saves the note on its own. Nothing is
        ' written until CommitChanges.
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim objNote As New Notes(uow)
        objNote.UserID = FromUserID
        objNote.IsPublic = False
        objNote.SendAsPopup = True
        objNote.SendToUserID = ToUserID
        ' NoteDate keeps only the day, while NoteCreated records the full timestamp.
        objNote.NoteDate = Date.Today
        objNote.NoteCreated = Date.Now
        objNote.NoteText = NoteText
        uow.CommitChanges()
    End Sub
    '------------------------------------------------------------------

    '----AP1v2024.1.4 Add Audit Log Menu Item-------------------------
    Private Sub barBtnItmAuditLog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnItmAuditLog.ItemClick
        Dim auditLogForm As New AuditLog
        auditLogForm.MdiParent = Me
        auditLogForm.Show()

    End Sub

    '------------------------------------------------------------------

    '----AP1v2024.3.1 Bring PictureEdit1 to Front when XtraTabbedMdiManager1 pages are closed-----
    Private Sub XtraTabbedMdiManager1_PageRemoved(sender As Object, e As MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageRemoved
        ' A count of zero means the last tab was just closed, so the picture is shown again.
        If XtraTabbedMdiManager1.Pages.Count = 0 Then
            PictureEdit1.BringToFront()
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
