' Shows the caller's list of proposed client SLK values in a grid, lets the user approve them, and
' writes each valid one onto its matching Client record through the XPO unit of work. The caller
' must set AllocatedClientSLKList before the form loads, because Load binds the grid to that list
' and counts its valid entries. Approve walks the grid's data source, commits each updated client
' one at a time and marks that entry processed. It then reports the count, returns OK and asks the
' open MainForm to sync. Rows marked as errors are shaded grey, and Print previews the grid.
Imports DevExpress.XtraEditors
Imports vellaLix.UI.MainForm
Imports My.Resources
Imports vellaLix.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting
Namespace vellaLix.UI
Public Class AllocateClientSLKForm

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Unit of work used to find and commit Client records; set it through the constructor or the
    ''' Session property before Approve runs.
    ''' </summary>
    Private _session As DevExpress.Xpo.UnitOfWork

    ''' <summary>
    ''' Candidate entries, bound directly as the grid's data source; For Each over Nothing throws,
    ''' so this must be set before Load.
    ''' </summary>
    Private _allocatedClientSLKList As List(Of AllocatedClientSLK)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.UnitOfWork)
        ' Chains to the parameterless constructor so the controls exist before the session is
        ' stored.
        Me.New()
        _session = session
    End Sub

    Public Property AllocatedClientSLKList As List(Of AllocatedClientSLK)
        Get
            Return _allocatedClientSLKList
        End Get
        Set(value As List(Of AllocatedClientSLK))
            _allocatedClientSLKList = value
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
        Me.Icon = bpa
        RefreshList()
    End Sub

    Private Sub RefreshList()
        MainForm.ShowNewWaitDialog("Refreshing list... please wait.")
        ' BeginUpdate/EndUpdate hold back repainting while the data source is swapped.
        gcMain.BeginUpdate()
        gcMain.DataSource = AllocatedClientSLKList
        gcMain.Refresh()
        gcMain.EndUpdate()
        ' Only valid entries are counted, e.g. 5 rows with 2 invalid reports 3 candidates.
        notePanel.Text = String.Format("There are {0} candidate(s) for Client SLK allocation.", GetValidItemCount())
        MainForm.HideNewWaitDialog()
    End Sub

    Private Function GetValidItemCount() As Integer
        Dim validRecords = 0

        For Each allocatedClientSLK As AllocatedClientSLK In _allocatedClientSLKList
            If allocatedClientSLK.IsValid Then
                validRecords += 1
            End If

        Next

        Return validRecords
    End Function

    ''' <summary>
    ''' Approves the newly generated Client SLK(s).
    ''' </summary>
    Private Sub sbApprove_Click(sender As Object, e As EventArgs) Handles sbApprove.Click
        If XtraMessageBox.Show("WARNING: This operation is irreversible. Once you click Approve, " _
                               & "the changes will be permanent." & ControlChars.NewLine & ControlChars.NewLine _
                               & ControlChars.NewLine & ControlChars.NewLine & "Are you sure you wish to proceed?" & ControlChars.NewLine,
                               "Warning - Irreversible Operation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

            MainForm.ShowNewWaitDialog("Updating ...")

            Dim successRecords = 0

            Try
                ' The grid's data source is the same list assigned in RefreshList, cast back to
                ' its type.
                For Each allocatedClientSLK As AllocatedClientSLK In CType(gcMain.DataSource, List(Of AllocatedClientSLK))
                    If allocatedClientSLK.IsValid Then
                        ' A valid entry with no matching ClientGUID is skipped and not counted.
                        Dim client As Client = _session.FindObject(Of Client)(CriteriaOperator.Parse("ClientGUID = ?", allocatedClientSLK.ClientGUID))

                        If client IsNot Nothing Then
                            client.SLK = allocatedClientSLK.NewClientSLK

                            MainForm.ShowNewWaitDialog(String.Format("Processing... ({0})", allocatedClientSLK.NewClientSLK))

                            ' Committing per record means clients saved earlier stay saved if a
                            ' later record fails.
                            _session.CommitChanges()

                            ' Set only after the commit returns, so processed entries match the
                            ' reported count.
                            allocatedClientSLK.IsProcessed = True
                            successRecords += 1
                        End If

                    End If
                Next

            Catch ex As System.Exception

            Finally
                ' Finally runs whether the loop finishes or is stopped by an exception, so the
                ' message shows the commits completed so far.
                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show(String.Format("Record quantity updated : {0}", successRecords), "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.DialogResult = DialogResult.OK

                ' Finds the running main form by name among the open forms.
                Dim mainFormInstance As MainForm = CType(My.Application.OpenForms("MainForm"), MainForm)
                mainFormInstance.SyncGroup(MPSync.MPSync.ScopeGroup.msg)
            End Try

        End If
    End Sub

    Private Sub gvMain_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) _
        Handles gvMain.RowStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Negative row handles are not data rows, so they are left unstyled.
        If e.RowHandle >= 0 Then
            Dim newClientSLK As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("NewClientSLK"))

            ' Checks the cell's display text, so it matches what the grid shows.
            If newClientSLK.StartsWith("ERROR") Then
                e.Appearance.BackColor = Color.DarkGray
            End If
        End If
    End Sub

    Private Sub sbPrint_Click(sender As Object, e As EventArgs) Handles sbPrint.Click
        Dim printingSystem As New PrintingSystem
        printingSystem.PageSettings.Landscape = True

        ' Landscape is set on both the printing system and the link, so the A4 preview comes out
        ' landscape.
        Dim printableLink = New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem) With {.PaperKind = System.Drawing.Printing.PaperKind.A4}

        printableLink.Component = Me.gcMain
        printableLink.Landscape = True
        printableLink.CreateDocument()

        printableLink.ShowPreviewDialog()
    End Sub
End Class
End Namespace
