Imports TelriRa

Namespace vellaLix.UI
''' <summary>
''' Tyro's reconciliation summary for one merchant and business day: the terminal's totals and a
''' line per card type.
''' </summary>
Public Class ReconcilliationSummaryReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SetReportDataSource(summary As reconciliationsummary)
        MerchantIDValue.Text = summary.mid.ToString
        TerminalIDValue.Text = summary.tid.ToString
        BusinessDayValue.Text = summary.terminalbusinessday.ToShortDateString
        TotalValue.Text = summary.total.ToString("c2")
        If summary.card Is Nothing Then
            Me.DataSource = New reconciliationsummaryCard() {}
        Else
            Me.DataSource = summary.card
        End If
    End Sub

End Class
End Namespace
