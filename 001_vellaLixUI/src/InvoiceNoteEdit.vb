' Dialog for editing the notes on one invoice's ledger entry, shown from a DataRow and written
' back through a new XPO unit of work when OK is pressed.
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class InvoiceNoteEdit

    Private _invoiceRow As DataRow

    Public Sub New(InvoiceRow As DataRow, CLientName As String)
        InitializeComponent()
        _invoiceRow = InvoiceRow
        ' The label's design text serves as a format string, with the GLID filling {0} and the
        ' client name filling {1}.
        LabelControl1.Text = String.Format(LabelControl1.Text, _invoiceRow("GLID"), CLientName)
    End Sub

    Private Sub InvoiceNoteEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim InvoiceGlRequestText = _invoiceRow("GLTransactionNotes")

        ' A database null is shown as an empty memo.
        If IsDBNull(InvoiceGlRequestText) Then
            InvoiceNotesMemoEdit.Text = ""
        Else
            InvoiceNotesMemoEdit.Text = InvoiceGlRequestText
        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' The save reloads the GeneralLedger by GLGuid and commits; the passed DataRow itself is
        ' left unchanged.
        Dim unit = New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim gl = unit.GetObjectByKey(Of GeneralLedger)(CType(_invoiceRow("GLGuid"), Guid))
        gl.GLTransactionNotes = Me.InvoiceNotesMemoEdit.Text
        unit.CommitChanges()

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
