Imports DevExpress.XtraScheduler.Outlook

Namespace vellaLix.UI
''' <summary>
''' Options page for exporting appointments to a local calendar. It lists the calendar folder
''' paths, the chosen path, and the past and future day counts, and copies them to and from
''' MyApplication.MPS.
''' </summary>
Public Class Options_Outlook
    Implements MPPresenter.IOptionsBase

    ''' <summary>
    ''' Shared, so every instance of the page shares one cached lookup for the life of the
    ''' process.
    ''' </summary>
    Private Shared outlookPaths As String() = Nothing

    Private Sub FillCalendarNamesCombo()
        ' EndUpdate sits in Finally so a failing path lookup cannot leave the list stuck in
        ' update mode.
        cbCalendarFolderPaths.Properties.BeginUpdate()
        Try
            ' Clearing first means repeated LoadSettings calls do not duplicate entries. If
            ' the lookup failed, the list ends up empty.
            cbCalendarFolderPaths.Properties.Items.Clear()
            cbCalendarFolderPaths.Properties.Items.AddRange(OutlookCalendarPaths)
        Finally
            cbCalendarFolderPaths.Properties.EndUpdate()
        End Try
    End Sub

    Public Shared ReadOnly Property OutlookCalendarPaths As String()
        Get
            ' Once an array is cached it is returned as is, including the empty array left by
            ' a failed lookup. If the helper returns Nothing, the next read calls it again.
            If outlookPaths IsNot Nothing Then Return outlookPaths
            Try
                outlookPaths = OutlookExchangeHelper.GetOutlookCalendarPaths()
            Catch ex As Exception
                ' Any exception from the lookup becomes an empty list, so the page still opens
                ' without a calendar list.
                outlookPaths = New String() {}
            End Try
            Return outlookPaths
        End Get
    End Property

    Public Sub LoadSettings() Implements MPPresenter.IOptionsBase.LoadSettings
        ' The list is filled before the saved path is assigned, so the path can match an
        ' existing entry.
        FillCalendarNamesCombo()
        cbCalendarFolderPaths.EditValue = My.MyApplication.MPS.OutlookCalendarPath
        txtDaysBefore.EditValue = My.MyApplication.MPS.OutlookSyncDaysBefore
        txtDaysAfter.EditValue = My.MyApplication.MPS.OutlookSyncDaysAfter
    End Sub

    Public Sub SaveSettings() Implements MPPresenter.IOptionsBase.SaveSettings
        My.MyApplication.MPS.OutlookCalendarPath = CStr(cbCalendarFolderPaths.EditValue)
        ' Convert.ToInt32 rounds a fractional decimal to the nearest even integer, so 7.5
        ' becomes 8 and 2.5 becomes 2. A null value becomes 0.
        My.MyApplication.MPS.OutlookSyncDaysBefore = Convert.ToInt32(txtDaysBefore.EditValue)
        My.MyApplication.MPS.OutlookSyncDaysAfter = Convert.ToInt32(txtDaysAfter.EditValue)
    End Sub

    Public Function ApplyChanges() As Boolean Implements MPPresenter.IOptionsBase.ApplyChanges
        ' The path is copied only when the editor does not hold DBNull. SaveSettings then
        ' writes all three settings.
        If Not IsDBNull(cbCalendarFolderPaths.EditValue) Then
            My.MyApplication.MPS.OutlookCalendarPath = CStr(cbCalendarFolderPaths.EditValue)
        End If

        SaveSettings()
        Return Nothing
    End Function

End Class
End Namespace
