' Contracts for three report views. The incoming SMS and appointment summary views each carry a
' start and end date. The quotes view keeps its date range as strings.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IIncomingSMSReport
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    WriteOnly Property SMSList() As XPDataView
    ''' <summary>
    ''' IncomingSMSReportPresenter reads both dates and counts the whole of EndDate's day.
    ''' </summary>
    Property StartDate() As Date
    Property EndDate() As Date
End Interface

Public Interface IAppointmentSummaryReport
    WriteOnly Property AppointmentList() As DataTable
    Property StartDate As Date
    Property EndDate As Date
End Interface

Public Interface IQuotes
    Inherits IPresenterView
    Property FromDate() As String
    Property ToDate() As String
    Property QuoteList() As DataSet
    ReadOnly Property UserID() As Integer
End Interface
