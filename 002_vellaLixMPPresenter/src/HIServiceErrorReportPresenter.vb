Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Presenter for the HI Service error log report: the errors the service returned in the last
''' months the view chooses (0 for all), newest first.
''' </summary>
Public Class HIServiceErrorReportPresenter

    Private _view As IClientReports
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IClientReports)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
    End Sub

    Public Sub GetReportData()
        Dim ds As New DataSet("HIServiceErrorLog")
        Dim t As DataTable = ds.Tables.Add("ErrorLog")
        t.Columns.Add("HIServiceGUID", GetType(Guid))
        t.Columns.Add("Timestamp", GetType(DateTime))
        t.Columns.Add("Number", GetType(String))
        t.Columns.Add("Message", GetType(String))
        t.Columns.Add("SentMessageID", GetType(String))
        t.Columns.Add("ReceivedMessageID", GetType(String))
        t.Columns.Add("BatchID", GetType(String))
        For Each e As HIServiceErrorLog In New XPCollection(Of HIServiceErrorLog)(_uow, HIServiceAuditReportPresenter.Since(_view.FilterValue), New SortProperty("Timestamp", DevExpress.Xpo.DB.SortingDirection.Descending))
            t.Rows.Add(e.HIServiceErrorLogGUID, e.Timestamp, e.Number, e.Message, e.SentMessageID, e.ReceivedMessageID, e.BatchID)
        Next
        _view.ReportData = ds
    End Sub

End Class
