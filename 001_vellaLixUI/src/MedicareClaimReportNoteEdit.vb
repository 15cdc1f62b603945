' Dialog that shows a claim row's ID and client, loads the row's notes into a memo editor, and on
' OK saves the edited text to the matching MedicareClaimHistory record through a new XPO unit of
' work.
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class MedicareClaimReportNoteEdit

    Private _claimRow As ViewRecord

    Public Sub New(ClaimRow As Object)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _claimRow = ClaimRow

        ' The designer's label text is a format template: the claim ID fills the first placeholder
        ' and the client fills the second.
        LabelControl1.Text = String.Format(LabelControl1.Text, _claimRow("ClaimID"), _claimRow("Client"))

        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

    Private Sub MedicareClaimReportNoteEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim rowValue = _claimRow("ClaimNotes")

        ' A database null shows as an empty editor, because CStr on DBNull would throw.
        If IsDBNull(rowValue) Then
            MedicareClaimReportNoteEditMemoEdit.Text = ""
        Else
            MedicareClaimReportNoteEditMemoEdit.Text = CStr(rowValue)
        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Dim currentUow As New UnitOfWork(XpoDefault.DataLayer)

        ' The record is fetched by the row's GUID. Only its notes change, and the passed row
        ' itself is not updated.
        currentUow.GetObjectByKey(Of MedicareClaimHistory)(CType(_claimRow("MedicareClaimHistoryGUID"), Guid)).ClaimNotes = MedicareClaimReportNoteEditMemoEdit.Text
        currentUow.CommitChanges()

        ' Setting DialogResult lets a caller of ShowDialog tell a saved edit from a cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
End Namespace
