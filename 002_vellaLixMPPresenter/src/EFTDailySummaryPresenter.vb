' Returns the daily transaction summary for one calendar day by passing that day and the following
' day, as yyyy-MM-dd strings, to vwDailyTransactionSummary.GetData; the view argument is not kept.
Imports DevExpress.Xpo
Imports CalteBex
Imports vellaLix.Data

Public Class EFTDailySummaryPresenter

    Public Sub New(ByVal view As IEFTDailySummary)
    End Sub


    Public Function GetSummaryReport(ByVal startDate As Date) As XPDataView
        Dim fromDate As String = Format(startDate, "yyyy-MM-dd")
        Dim toDate As String = Format(DateAdd(DateInterval.Day, 1, startDate), "yyyy-MM-dd")

        Return vwDailyTransactionSummary.GetData(fromDate, toDate)
    End Function
End Class
