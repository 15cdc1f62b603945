' Builds the HI Service audit log report as a DataSet and hands it to the view. The log rows are
' filtered by the view's FilterValue in months and sorted newest first. Each row is joined to the
' client's and operator's names, looked up one at a time in the presenter's unit of work.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the HI Service audit log report: the healthcare identifier look-ups made in the
''' last months the view chooses (0 for all), newest first, with the client's and operator's names.
''' </summary>
Public Class HIServiceAuditReportPresenter

    Private _view As IClientReports
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IClientReports)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
    End Sub

    ''' <summary>
    ''' Shared with the error log report. Months of zero or less give no criteria, so every row is
    ''' returned; 3 on 15 May keeps rows stamped from 15 February onward.
    ''' </summary>
    Friend Shared Function Since(ByVal months As Integer) As CriteriaOperator
        If months <= 0 Then Return Nothing
        Return New BinaryOperator("Timestamp", Date.Today.AddMonths(-months), BinaryOperatorType.GreaterOrEqual)
    End Function

    Public Sub GetReportData()
        Dim ds As New DataSet("HIServiceAuditLog")
        Dim t As DataTable = ds.Tables.Add("AuditLog")
        t.Columns.Add("HIServiceAuditGUID", GetType(Guid))
        t.Columns.Add("Timestamp", GetType(DateTime))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("ClientName", GetType(String))
        t.Columns.Add("HealthIdentifier", GetType(String))
        t.Columns.Add("Operator", GetType(String))
        t.Columns.Add("UserName", GetType(String))
        t.Columns.Add("HPII", GetType(String))
        t.Columns.Add("HPIO", GetType(String))
        t.Columns.Add("Operation", GetType(String))
        t.Columns.Add("Version", GetType(String))
        t.Columns.Add("SentMessageID", GetType(String))
        t.Columns.Add("ReceivedMessageID", GetType(String))
        t.Columns.Add("BatchID", GetType(String))
        For Each a As HIServiceAuditLog In New XPCollection(Of HIServiceAuditLog)(_uow, Since(_view.FilterValue), New SortProperty("Timestamp", DevExpress.Xpo.DB.SortingDirection.Descending))
            ' A missing client gives an empty ClientName rather than a failure.
            Dim c As Client = _uow.GetObjectByKey(Of Client)(a.ClientGUID)
            ' Operator_ is looked up as a user ID only when it is numeric. Any other value gives
            ' an empty UserName, while the raw text still fills the Operator column.
            Dim u As Users = If(IsNumeric(a.Operator_), _uow.GetObjectByKey(Of Users)(CInt(a.Operator_)), Nothing)
            t.Rows.Add(a.HIServiceAuditLogGUID, a.Timestamp, a.ClientGUID, If(c Is Nothing, "", c.ClientFirstLastName), a.HealthIdentifier, a.Operator_,
                       If(u Is Nothing, "", u.UserFirstLastName), a.HPII, a.HPIO, a.Operation, a.Version, a.SentMessageID, a.ReceivedMessageID, a.BatchID)
        Next
        _view.ReportData = ds
    End Sub

End Class
