Namespace vellaLix.UI
''' <summary>
''' The clients' phone numbers as a report to preview, print or export.
''' </summary>
Public Class ClientPhoneReport

    Public Sub New(ByVal PhoneList As DataTable)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DataSource = PhoneList
        Me.DisplayName = lblReportTitle.Text
        lblReportTitle.Text = String.Format("{0} - {1}", My.MyApplication.MPS.PracticeName, lblReportTitle.Text)
        lblCount.Text = String.Format("{0} phone numbers", PhoneList.Rows.Count)

    End Sub

End Class
End Namespace
