' A form that shows and edits the client access rows of one practitioner in a grid. Choosing a
' practitioner asks the presenter, which is given this form as its view, to load that user's rows.
' The rows then arrive through the ClientAccessList property, which rebinds the grid between the
' refresh helper's save and load calls. Editing a permission cell marks its row as manually
' updated, and Apply or OK asks the presenter to apply the changes. The edit button opens a detail
' dialog for the focused row and reloads the grid when that dialog returns OK.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI
Public Class ClientAccessReport
    Implements IClientAccessReport


    Dim presenter As ClientAccessReportPresenter
    Dim refreshhelper As GridRefreshHelper

    Private _clientAccessList As DevExpress.Xpo.XPCollection(Of Data.ClientAccess)


#Region "Constructor"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Me.grdClientAccess.ExternalRepository = MainForm.mpPersistentRepository
        Me.colConsultations.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddConsulationPermissions")
        Me.colHistory.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddHistoryPermissions")
        ' The demographics column uses the history permissions editor, not an editor of its own.
        Me.colDemographics.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddHistoryPermissions")
        Me.colDocuments.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddDocumentPermissions")

        ' The criteria "1=0" matches no rows, so the designer collection loads nothing before a
        ' practitioner is chosen.
        Me.xpcClientAccess.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")

        Me.presenter = New ClientAccessReportPresenter(Me)

        Me.ddPractitioner.Properties.DataSource = My.MyApplication.ActiveUserList

        ' The helper is keyed on ClientAccessGUID. The ClientAccessList setter calls it, so it
        ' must exist before any list is assigned.
        Me.refreshhelper = New GridRefreshHelper(Me.gvClientAccess, "ClientAccessGUID")

    End Sub

#End Region

#Region "Control Events"

    Private Sub ddPractitioner_EditValueChanged(sender As Object, e As EventArgs) Handles ddPractitioner.EditValueChanged

        ' When the practitioner is cleared, nothing is reloaded and the grid keeps its previous
        ' rows.
        If IsNothing(Me.ddPractitioner.EditValue) = False Then

            Me.presenter.GetUserClientAccess(Me.ddPractitioner.EditValue)

            Using sess = New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)

                ' The role is looked up through the RoleID of the ActiveUserList entry at the
                ' dropdown's ItemIndex. It is read in a short-lived unit of work that is disposed
                ' straight after.
                Me.lblRole.Text = sess.GetObjectByKey(Of Data.Role)(My.MyApplication.ActiveUserList.[Object](Me.ddPractitioner.ItemIndex).RoleID).Role

            End Using

        End If

    End Sub

#End Region

#Region "Implements IClientAccessReport"

    Public Property ClientAccessList As DevExpress.Xpo.XPCollection(Of Data.ClientAccess) Implements IClientAccessReport.ClientAccessList
        Get
            Return _clientAccessList
        End Get
        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of Data.ClientAccess))
            ' View state is saved before the data source changes and restored after the rebind, so
            ' the order of these steps matters.
            Me.refreshhelper.SaveViewInfo()
            _clientAccessList = Value
            Me.grdClientAccess.DataSource = _clientAccessList
            Me.refreshhelper.LoadViewInfo()
        End Set
    End Property

    WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IClientAccessReport.ClientList
        Set(value As ICollection(Of Data.UserVisibleClientList))
            Me.ddClient.DataSource = value
        End Set
    End Property

    WriteOnly Property UsersList As ICollection(Of Data.Users) Implements IClientAccessReport.UsersList
        Set(value As ICollection(Of Data.Users))
        End Set
    End Property


#End Region

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Me.presenter.ApplyChanges()
    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.presenter.ApplyChanges()
        Me.Close()
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Me.grdClientAccess.IsPrintingAvailable Then
            Me.gvClientAccess.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' The name has the form ClientAccess_<practitioner text>_<today as yyyyMMdd>.
        Dim fileName As String = String.Format("ClientAccess_{0}_{1}", ddPractitioner.Text, Format(Today, "yyyyMMdd"))
        MainForm.ExportReportToExcel(Me.gvClientAccess, fileName, Nothing)
    End Sub

    Private Sub gvClientAccess_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvClientAccess.CellValueChanged

        Select Case e.Column.Name

            ' Only these four permission columns set the manual update flag. Edits to other
            ' columns leave it unchanged.
            Case colConsultations.Name, colDemographics.Name, colHistory.Name, colDocuments.Name
                Me.gvClientAccess.SetRowCellValue(e.RowHandle, Me.colManualUpdate, True)

        End Select

    End Sub

    Private Sub btnClientEdit_Click(sender As Object, e As EventArgs) Handles btnClientEdit.Click

        ' The key comes from the focused row's colClientKey cell and is passed to the detail
        ' dialog.
        Dim ClientAccessGUID As Guid = Me.gvClientAccess.GetFocusedRowCellValue(Me.colClientKey)

        Dim frm As Form

        frm = New ClientAccessView(ClientAccessGUID)
        frm.StartPosition = FormStartPosition.CenterParent
        ' The practitioner's rows are reloaded only when the dialog closes with OK. Cancelling
        ' leaves the grid as it is.
        If frm.ShowDialog() = DialogResult.OK Then
            'reload
            Me.presenter.GetUserClientAccess(Me.ddPractitioner.EditValue)
        End If

    End Sub

End Class
End Namespace
