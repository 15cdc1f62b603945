Namespace vellaLix.UI
''' <summary>
''' The clients' addresses (vwClientAddressExport rows) as a report to preview, print or export.
''' </summary>
Public Class ClientAddressExportReport

    Public Sub New(ByVal AddressList As DevExpress.Xpo.XPDataView)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DataSource = AddressList
        Me.DisplayName = lblReportTitle.Text
        lblReportTitle.Text = String.Format("{0} - {1}", My.MyApplication.MPS.PracticeName, lblReportTitle.Text)
        lblCount.Text = String.Format("{0} addresses", AddressList.Count)

    End Sub

End Class
End Namespace
