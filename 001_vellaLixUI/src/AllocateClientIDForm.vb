' A dialog lists clients with proposed new client IDs and, once the user confirms, writes each ID
' to the matching stored client record. Before showing the form, the caller sets
' AllocatedClientList, OrignalLastNumber and the unit of work, and loading binds the list to the
' grid. Approval finds each row's client by GUID and commits after every one it finds. It then
' saves the original number plus the count written as the last generated ID and asks the main form
' to sync client data.
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class AllocateClientIDForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor so the designer's controls exist before the unit of
    ''' work is kept.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.UnitOfWork)
        Me.New
        _session = session
    End Sub

    Public Class AllocatedClient
        Public Property ClientGUID As String
        Public Property Name As String
        Public Property NewClientID As String
        ''' <summary>
        ''' Becomes True only after that row's new ID has been committed.
        ''' </summary>
        Public Property IsProcessed As Boolean
    End Class

    Public Property AllocatedClientList As List(Of AllocatedClient)
        Get
            Return _allocatedClientList
        End Get
        Set(value As List(Of AllocatedClient))
            _allocatedClientList = value
        End Set
    End Property

    Public Property OrignalLastNumber As Long
        Get
            Return _orignalLastNumber
        End Get
        Set(value As Long)
            _orignalLastNumber = value
        End Set
    End Property

    Public Property Session As DevExpress.Xpo.UnitOfWork
        Get
            Return _session
        End Get
        Set(value As DevExpress.Xpo.UnitOfWork)
            _session = value
        End Set
    End Property

    Private Sub AllocateClientForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.bpa
        RefreshList()
    End Sub

    Private _allocatedClientList As List(Of AllocatedClient)
    Private _orignalLastNumber As Long
    Private _session As DevExpress.Xpo.UnitOfWork

    Private Sub RefreshList()
        MainForm.ShowNewWaitDialog("Refreshing list... please wait.")
        gcMain.BeginUpdate()
        gcMain.DataSource = AllocatedClientList
        gcMain.Refresh()
        gcMain.EndUpdate()
        ' Reads the backing field, so the list must be assigned before the form loads; a Nothing
        ' list fails here.
        notePanel.Text = $"There are {_allocatedClientList.Count} candidate(s) for Client ID allocation."
        MainForm.HideNewWaitDialog
    End Sub

    Private Sub sbApprove_Click(sender As Object, e As EventArgs) Handles sbApprove.Click
        Dim approveResult = XtraMessageBox.Show("WARNING: This operation is irreversible. Once you click Approve, the changes will be permanent." & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Are you sure you wish to proceed?" & vbCrLf, "Warning - Irreversible Operation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If approveResult = DialogResult.Yes Then
            MainForm.ShowNewWaitDialog("Updating ...")
            Dim recordQty As Integer = 0
            Try
                ' After RefreshList, the grid's data source is the same list as
                ' AllocatedClientList.
                For Each item As AllocatedClient In CType(gcMain.DataSource, List(Of AllocatedClient))
                    Dim thisClient As Data.Client
                    ' A row whose GUID matches no stored client is skipped and not counted.
                    thisClient = _session.FindObject(Of Data.Client)(DevExpress.Data.Filtering.CriteriaOperator.Parse("ClientGUID = ?", item.ClientGUID))
                    If Not thisClient Is Nothing Then
                        thisClient.FriendlyClientID = item.NewClientID
                        MainForm.ShowNewWaitDialog("Setting - " & item.NewClientID)
                        ' Because each row is committed on its own, rows already written stay
                        ' saved if a later row fails.
                        _session.CommitChanges
                        item.IsProcessed = True
                        recordQty += 1
                    End If
                Next
            Catch ex As Exception

            Finally
                ' Runs whether or not the loop finished. For example, an original number of 120
                ' with 3 rows written stores "123".
                CalteBex.Config.setDBOptionValue("LastGeneratedClientID",$"{ $"{OrignalLastNumber + recordQty}" }")
                MainForm.HideNewWaitDialog
                XtraMessageBox.Show($"Record quantity updated : {recordQty}", "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = DialogResult.OK
                CType(My.Application.OpenForms("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.Client)
            End Try
        End If
    End Sub
End Class
End Namespace
