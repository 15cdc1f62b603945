' Shows one of two per-user dashboards, chosen by a radio group, and keeps a separate editable
' copy for each user. When the selection changes, the open dashboard is written back to its XML
' file before the next one is loaded. A user's missing copy is seeded from a template in the
' Dashboards folder under the startup path. The form also saves on closing. Data connections that
' arrive with parameters are pointed at the application's configured SQL Server. currentDashboard
' is the state that links loading and saving.
Imports DevExpress.DashboardCommon
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports DevExpress.XtraEditors
Imports IO = System.IO

Namespace vellaLix.UI
Public Class DashboardViewer
    ''' <summary>
    ''' Empty until LoadDashboard picks a file, and SaveDashboard skips saving while it is empty.
    ''' </summary>
    Private currentDashboard As String = ""
    Private dashBoardFileName As String = ""
    Private Sub DashboardViewer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SaveDashboard()
    End Sub

    ''' <summary>
    ''' Overwrites the user's file with the current layout. Errors are shown in a message box rather
    ''' than thrown, so closing or switching still goes ahead.
    ''' </summary>
    Private Sub SaveDashboard()
        If Not currentDashboard.Equals(String.Empty) Then
            Try
                DashboardViewer1.Dashboard.SaveToXml(currentDashboard)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error saving Dashboard file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Swaps the incoming parameters for SQL Server login settings. When e.ConnectionParameters is
    ''' Nothing, the event is left unchanged.
    ''' </summary>
    Private Sub DashboardViewer1_ConfigureDataConnection(sender As Object, e As DashboardConfigureDataConnectionEventArgs) Handles DashboardViewer1.ConfigureDataConnection
        If Not IsNothing(e.ConnectionParameters) Then
            Dim parameter As New MsSqlConnectionParameters()
            parameter.DatabaseName = My.MyApplication.MPS.LocalDBName
            parameter.AuthorizationType = MsSqlAuthorizationType.SqlServer
            parameter.ServerName = My.MyApplication.MPS.LocalSQLServer
            parameter.UserName = My.MyApplication.MPS.LocalDBUsername
            parameter.Password = My.MyApplication.MPS.LocalDBPassword

            e.ConnectionParameters = parameter
        End If
    End Sub

    Private Sub rgrpDashboard_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpDashboard.EditValueChanged
        ' Saving first stores the previous dashboard under its old path, before LoadDashboard
        ' changes currentDashboard.
        SaveDashboard()
        LoadDashboard()
    End Sub

    Private Sub LoadDashboard()
        ' Selection 0 maps to Appointments.xml and 1 to Referrals.xml. Any other value returns
        ' without touching currentDashboard or the displayed dashboard.
        Select Case CInt(rgrpDashboard.EditValue)
            Case 0
                'Appointments
                dashBoardFileName = "Appointments.xml"
            Case 1
                'Referrals
                dashBoardFileName = "Referrals.xml"
            Case Else
                Exit Sub
        End Select


        'Default to storing Dashboards for each user in the User Files folder
        currentDashboard = IO.Path.Combine(IO.Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString), dashBoardFileName)
        ' The user's copy is made from the template only once, so edits saved to it later are
        ' kept.
        If Not My.Computer.FileSystem.FileExists(currentDashboard) Then
            Dim sourceFileName As String = IO.Path.Combine(Application.StartupPath, IO.Path.Combine("Dashboards", dashBoardFileName))
            If My.Computer.FileSystem.FileExists(sourceFileName) Then
                My.Computer.FileSystem.CopyFile(sourceFileName, currentDashboard)
            Else
                XtraMessageBox.Show("Dashboard Template not found", "Contact Support", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        ' Loads from the per-user copy, never from the template.
        DashboardViewer1.LoadDashboard(currentDashboard)

    End Sub
End Class
End Namespace
