Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
''' <summary>
''' Lists what the Argus ID update did to each referrer (the updater's ReferrerResults).
''' </summary>
Public Class ArgusIDUpdateSummary

    Public Sub New(ReferrerResults As Object)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        Me.StartPosition = FormStartPosition.CenterParent
        btnExcel.Visible = False
        grdResults.DataSource = ReferrerResults
        gvResults.PopulateColumns()
        gvResults.BestFitColumns()
        Me.Text = String.Format("Argus ID Update Summary ({0})", gvResults.RowCount)
    End Sub

    Private Function GetLink() As PrintableComponentLink
        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = grdResults
        link.CreateDocument()
        Return link
    End Function

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        GetLink.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GetLink.PrintDlg()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
