Namespace vellaLix.UI
Partial Public Class BaseMaintenance

    ''' <summary>
    ''' Redraws the form at once with the list just loaded, its grid re-reading the rows it shows.
    ''' </summary>
    Private Sub ForceRefresh()
        ctl.MaintenanceGrid.RefreshData()
        Me.Refresh()
    End Sub

End Class
End Namespace
