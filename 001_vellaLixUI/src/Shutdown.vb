Namespace vellaLix.UI
Public Class Shutdown

#Region "Form_Load"

    Private Sub Shutdown_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'App icon
        Me.Icon = My.Resources.bpa

        'Do not show this form if the SQL database is on another machine. In this
        'case drive letters are not available.
        Dim databaseLocation As String = My.MyApplication.MPS.LocalSQLServer
        Dim onThisMachine As Boolean
        ' Server names starting ".\" or this computer's name count as local. Any other name is
        ' matched as a text prefix against each of this machine's IP addresses.
        If Not databaseLocation.StartsWith(".\") AndAlso _
           Not databaseLocation.StartsWith(My.Computer.Name) Then
            'Get all IP addresses for this machine
            Dim myhost As System.Net.IPAddress() = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName).AddressList
            For Each address As System.Net.IPAddress In myhost
                If databaseLocation.StartsWith(address.ToString) Then
                    onThisMachine = True
                End If
            Next
            ' Returning No makes the caller close without a backup, the same as the No button.
            If Not onThisMachine Then
                'Don't show this form
                Me.DialogResult = Windows.Forms.DialogResult.No
                Me.Close()
                Exit Sub
            End If
        End If

        'Show last backup
        If Not String.IsNullOrEmpty(My.MyApplication.MPS.LastBackupDateTime) Then
            LastbackupLabel.Text = "Last backup: " & My.MyApplication.MPS.LastBackupDateTime
        Else
            LastbackupLabel.Text = "Last backup: Never"
        End If

        ' Start from the saved setting so Yes or No writes it back unchanged unless the user
        ' toggles it.
        chkDoNotPromptOnShutdown.Checked = My.MyApplication.MPS.DoNotPromptOnShutdown

    End Sub

#End Region

#Region "Public Props"

    ''' <summary>
    ''' Only meaningful after Yes, because No and Cancel clear both options before closing.
    ''' </summary>
    Public ReadOnly Property ShutdownPC() As Boolean
        Get
            Return chkShutdownAfterBackup.Checked
        End Get
    End Property

    Public ReadOnly Property BackupDocs() As Boolean
        Get
            Return chkBackupDocs.Checked
        End Get
    End Property

#End Region

#Region "Methods"

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        'Save users preference
        My.MyApplication.MPS.DoNotPromptOnShutdown = chkDoNotPromptOnShutdown.Checked

        'Yes do backup
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        'Cancel close
        chkBackupDocs.Checked = False
        chkShutdownAfterBackup.Checked = False
        ' Cancel leaves the saved "don't ask again" setting unchanged; only Yes and No store it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        'Do not do backup and close
        chkBackupDocs.Checked = False
        chkShutdownAfterBackup.Checked = False

        'Save users preference
        My.MyApplication.MPS.DoNotPromptOnShutdown = chkDoNotPromptOnShutdown.Checked
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

#End Region

End Class
End Namespace
