' Returns EFT POS reconciliation data for one day and one merchant by passing a date range built
' from the requested day to vwEFTPOSReconciliation.GetData.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports CalteBex

Public Class EFTDailyReconciliationPresenter

    Private _view As IEFTDailyReconciliation

    Public Sub New(ByVal view As IEFTDailyReconciliation)
        _view = view
        Init()
    End Sub

    Private Sub Init()
    End Sub

    Public Function GetEFTReport(ByVal ForDate As Date, ByVal MerchantID As String) As XPDataView
        ' The yyyy-MM-dd format drops any time part, so the range runs from ForDate's calendar
        ' date to the next day's date.
        Dim fromDate As String = Format(ForDate, "yyyy-MM-dd")
        Dim toDate As String = Format(DateAdd(DateInterval.Day, 1, ForDate), "yyyy-MM-dd")

        Return vwEFTPOSReconciliation.GetData(fromDate, toDate, MerchantID)


    End Function
    Public Sub SaveData()
        Throw New NotImplementedException
    End Sub

End Class
