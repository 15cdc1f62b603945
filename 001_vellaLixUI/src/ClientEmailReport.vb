Namespace vellaLix.UI
''' <summary>
''' The clients' e-mail addresses (vwClientEmailExport rows) as a report to preview, print or export.
''' </summary>
Public Class ClientEmailReport

    Public Sub New(ByVal EmailList As DevExpress.Xpo.XPDataView)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DataSource = EmailList
        Me.DisplayName = lblReportTitle.Text
        lblReportTitle.Text = String.Format("{0} - {1}", My.MyApplication.MPS.PracticeName, lblReportTitle.Text)
        lblCount.Text = String.Format("{0} e-mail addresses", EmailList.Count)

    End Sub

End Class
End Namespace
