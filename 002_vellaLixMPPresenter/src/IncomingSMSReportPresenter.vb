' Builds the grid of SMS replies for the incoming SMS report. GetSMSList first gives the view its
' client list, then loads the matching Contacts in a new unit of work, newest ContactTime first.
' Each contact is copied into a row of plain values, and the rows are wrapped in an XPDataView
' over the Contacts class.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

''' <summary>
''' The SMS replies received (contacts whose result is SMSResultCode.SMSReply) between the view's
''' dates.
''' </summary>
Public Class IncomingSMSReportPresenter

    ''' <summary>
    ''' The column names are matched to each row's values by position, so this order must stay the
    ''' same as the object array built in GetSMSList.
    ''' </summary>
    Private Shared ReadOnly Columns As String() = {"ContactGUID", "ClientGUID", "ContactDate", "ContactTime", "MessageDetail", "SMSMsgID", "SMSSessionID",
                                                   "SMSResult", "ReminderAppointmentDate", "Completed"}

    Private _view As IIncomingSMSReport

    Public Sub New(ByVal view As IIncomingSMSReport)
        _view = view
    End Sub

    Public Sub GetSMSList()
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        _view.ClientList = UserVisibleClientList.GetList(True, True, True, True, False, -1)
        ' The end date counts in full. A start of 1 Mar and an end of 3 Mar give ContactDate >= 1
        ' Mar and < 4 Mar, so any time on 3 Mar is included; .Date drops time parts.
        Dim replies As New XPCollection(Of Contacts)(uow,
            CriteriaOperator.Parse("[SMSResult] = ? And [ContactDate] >= ? And [ContactDate] < ?", CInt(SMSResultCode.SMSReply), _view.StartDate.Date, _view.EndDate.Date.AddDays(1)),
            New SortProperty("ContactTime", SortingDirection.Descending))
        Dim rows As New List(Of SelectStatementResultRow)
        For Each c As Contacts In replies
            ' A reply with no linked client puts Nothing in ClientGUID instead of throwing.
            rows.Add(New SelectStatementResultRow(New Object() {c.ContactGUID, If(c.Client Is Nothing, CObj(Nothing), c.Client.ClientGUID), c.ContactDate, c.ContactTime,
                                                                c.MessageDetail, c.SMSMsgID, c.SMSSessionID, c.SMSResult, c.ReminderAppointmentDate, c.Completed}))
        Next
        ' The view uses the same unit of work's dictionary and Contacts class info as the query.
        _view.SMSList = New XPDataView(uow.Dictionary, uow.GetClassInfo(GetType(Contacts)), Columns, New SelectedData(New SelectStatementResult(rows)))
    End Sub

End Class
