' Shows the first table of a supplied client address DataSet in a grid, with a note picked by
' export type, and lets the user preview, print or export it to Excel.
Imports DevExpress.XtraGrid
Namespace vellaLix.UI
Public Class ClientAddressExport
    Dim AddressList As DataSet

    Public Sub New(ByVal ClientAddressList As DataSet, ByVal AddressExportType As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddressList = ClientAddressList
        Me.Icon = My.Resources.bpa
        ' The match ignores case through ToLower, and any other type leaves lblNote unchanged.
        Select Case AddressExportType.ToLower
            Case "email"
                lblNote.Text = "If a Client does not appear in this list, it is because they do not have an Email Address listed"
            Case "snailmail"
                lblNote.Text = "If a Client does not appear in this list, it is because they do not have an Address listed"
        End Select
    End Sub

    Private Sub ClientAddressExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first table is shown, and any further tables in the DataSet are ignored.
        GridControl1.DataSource = AddressList.Tables(0)
        GridControl1.DataMember = ""
        ' Columns are rebuilt from the bound table's schema, then sized to their content.
        GridView1.PopulateColumns()
        GridView1.BestFitColumns()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GridControl1.ShowPrintPreview()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(GridView1, "ClientAddressExport", Nothing)
        ' The form closes as soon as the export call returns.
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
