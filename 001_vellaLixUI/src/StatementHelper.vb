' Builds and previews one client's statement of account on a DevExpress report template. The
' constructor loads the client, its address rows and its practitioner ID. LoadStatementTemplate
' may then swap in a saved layout. FillStatement runs Fill, which loads the practice location,
' queries the client's ledger, binds it as the report data source, writes header text into named
' controls, sums opening and closing balances, builds a TrialAgedBalance and shows the ribbon
' preview. The optional start and end dates are shared by the balance sums and the Detail
' BeforePrint handler, which hides rows outside the range.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

Namespace vellaLix.UI
''' <summary>
''' Each instance is tied to the one client GUID given at construction. Its date fields stay at
''' DateTime.MinValue unless the dated FillStatement overload sets them.
''' </summary>
Public Class StatementHelper
    ''' <summary>
    ''' Address rows for the client, loaded once in the constructor; only the first row is ever
    ''' shown.
    ''' </summary>
    Private _clientAddressDS As DataTable
    Private _client As Client
    Private _data As DataTable
    ''' <summary>
    ''' Set by GetPracticeInfo and read by ProcessPracticeAddress, so Fill must load it before
    ''' GetData runs.
    ''' </summary>
    Private _location As Data.Locations
    ''' <summary>
    ''' Separate unit of work on the default XPO data layer, used here only to look up the statement
    ''' location.
    ''' </summary>
    Private _uowLocations As New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
    Private _practitionerID As Integer
    ''' <summary>
    ''' Unit of work used once in the constructor to load the client by its key.
    ''' </summary>
    Private _uowClient As New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
    Private _clientGUID As Guid
    ''' <summary>
    ''' The practitioner's own ABN, set only as a side effect of UseBusinessABN when that user's
    ''' business-ABN flag is False.
    ''' </summary>
    Private _userABN As String

    ''' <summary>
    ''' Exclusive upper bound, one day after the requested end date. DateTime.MinValue means no end
    ''' date to the balance code and the BeforePrint handler.
    ''' </summary>
    Private _endDate As DateTime
    ''' <summary>
    ''' Inclusive lower bound; DateTime.MinValue means no range, so nothing is filtered out when
    ''' printing.
    ''' </summary>
    Private _startDate As DateTime

    Private WithEvents _sTemplate As StatementOfAccount
    ''' <summary>
    ''' Loads everything that depends only on the client before any fill: the address table from a
    ''' resource query formatted with the GUID, the client object and its practitioner ID. The
    ''' handler lets the report skip detail rows outside the date range as it prints.
    ''' </summary>
    Sub New(ClientGUID As Guid)
        _clientGUID = ClientGUID
        _sTemplate = New StatementOfAccount
        Dim dtb As New DataTableBuilder
        _clientAddressDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper3, _clientGUID))
        _client = _uowClient.GetObjectByKey(Of Client)(_clientGUID)
        _practitionerID = _client.ClientPractitionerID

        AddHandler _sTemplate.Detail.BeforePrint, AddressOf StatementDetail_BeforePrint
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Gives one row per ledger entry for the client, with GST summed from its invoice items, and
    ''' leaves out InvoiceStatus 5 and 6. Type 1 is a credit with positive Amount; types 2 and up
    ''' are debits with Amount negated. For example, an invoice of 100 gives Debit 100 and Amount
    ''' -100, and a payment of 40 gives Credit 40 and Amount 40, for a running total of -60. Type 2
    ''' is labelled Invoice, 3 Refund, any other Payment. {0} takes the client GUID.
    ''' </summary>
    Private STR_SQL As String = "SELECT GeneralLedger.ClientGUID, GeneralLedger.GLTransactionDateTime, GeneralLedger.GLID, SUM(InvoicesItems.ItemGSTAmount * InvoicesItems.ItemQuantity) AS GST, " &
                                "CASE WHEN GLTransactionTypeID >= 2 THEN GLAmount END AS Debit, " &
                                "CASE WHEN GLTransactionTypeID = 1 THEN GLAmount END AS Credit, " &
                                "CASE WHEN GLTransactionTypeID = 1 THEN GLAmount ELSE GLAmount * - 1 END AS Amount, " &
                                "CASE WHEN GLTransactionTypeID = 2 THEN 'Invoice' WHEN GLTransactionTypeID = 3 THEN 'Refund' ELSE 'Payment' END AS TransactionType " &
                                "FROM GeneralLedger LEFT OUTER JOIN InvoicesItems ON GeneralLedger.GLGUID = InvoicesItems.GLGUID " &
                                "GROUP BY GeneralLedger.GLTransactionDateTime, GeneralLedger.GLID, GeneralLedger.InvoiceStatus, CASE WHEN GLTransactionTypeID >= 2 THEN GLAmount END, GeneralLedger.ClientGUID, CASE WHEN GLTransactionTypeID = 1 THEN GLAmount END, CASE WHEN GLTransactionTypeID = 1 THEN GLAmount ELSE (GLAmount * - 1) END, CASE WHEN GLTransactionTypeID = 2 THEN 'Invoice' WHEN GLTransactionTypeID = 3 THEN 'Refund' ELSE 'Payment' END " &
                                "HAVING (GeneralLedger.ClientGUID = '{0}' AND GeneralLedger.InvoiceStatus <> 5 AND GeneralLedger.InvoiceStatus <> 6) ORDER BY GeneralLedger.GLTransactionDateTime"

#End Region

    ''' <summary>
    ''' Replaces the template layout from the given source. Call it before FillStatement, because
    ''' every later step finds controls by name in the loaded layout and quietly skips names that
    ''' are absent.
    ''' </summary>
    Public Sub LoadStatementTemplate(Template As String)
        _sTemplate.LoadLayout(Template)
    End Sub

    ''' <summary>
    ''' Fills with no date range: every ledger row prints, the opening label is blank, the closing
    ''' balance covers all rows, and the aged balance is taken as of tomorrow.
    ''' </summary>
    Public Sub FillStatement()
        Fill()
    End Sub
    Public Sub FillStatement(StartDate As DateTime, EndDate As DateTime)
        _startDate = StartDate
        ' The end date moves forward a day so it can act as an exclusive bound that still takes in
        ' the whole end day. An end date of day D gives _endDate D+1 at 00:00, so a transaction on
        ' D at 15:30 is kept.
        _endDate = DateAdd(DateInterval.Day, 1, EndDate)
        Fill()
    End Sub

    Private Sub Fill()
        ' The location must be loaded first, because GetData calls ProcessPracticeAddress.
        GetPracticeInfo()
        GetData()
    End Sub

    Private Sub GetPracticeInfo()
        _location = _uowLocations.GetObjectByKey(Of Data.Locations)(My.MyApplication.MPS.StatementLocationID)
    End Sub

    Private Sub GetData()
        ' The client's full ledger is loaded whatever the date range. The range is applied later
        ' by the balance sums and by cancelling detail rows, so rows before the start date still
        ' count toward the opening balance.
        Dim sql As String = String.Format(STR_SQL, _clientGUID)
        Dim dtb As New DataTableBuilder
        _data = dtb.GetDataTableStatement(sql)

        _sTemplate.DataSource = _data

        ' These run after the data source is set. Each one fills a control only if the layout
        ' contains it.
        ProcessClientName()
        ProcessClientAddress()
        ProcessABN()
        ProcessPracticeName()
        ProcessPracticeAddress()
        SetOpeningClosingBalance()

        Dim TAB_DATE As DateTime
        ' With no end date, the aged balance is as of tomorrow at midnight, so today's
        ' transactions fall in the newest bucket. With an end date, the buckets are still computed
        ' and written, but their table is hidden.
        If (_endDate.Equals(DateTime.MinValue)) Then
            Dim d As DateTime = DateAdd(DateInterval.Day, 1, Today)
            TAB_DATE = d
        Else
            TAB_DATE = _endDate
            _sTemplate.tblTrialAgedBalance.Visible = False ' HIDE THIS TABLE IF NOT BASED ON TODAY()
        End If

        Dim TAB As New TrialAgedBalance(_clientGUID, TAB_DATE)
        SetTrialAgedBalance(TAB)

        _sTemplate.ShowRibbonPreview()
    End Sub

    ''' <summary>
    ''' Writes the four bucket totals as currency in the current culture into the optional text
    ''' boxes. txt030 gets the newest band and txt90Plus the oldest.
    ''' </summary>
    Private Sub SetTrialAgedBalance(tb As TrialAgedBalance)
        If Not _sTemplate.FindControl("txt90Plus", True) Is Nothing Then
            _sTemplate.FindControl("txt90Plus", True).Text = String.Format("{0:C}", tb.OverNinetyDays)
        End If

        If Not _sTemplate.FindControl("txt6190", True) Is Nothing Then
            _sTemplate.FindControl("txt6190", True).Text = String.Format("{0:C}", tb.NinetyDays)
        End If

        If Not _sTemplate.FindControl("txt3160", True) Is Nothing Then
            _sTemplate.FindControl("txt3160", True).Text = String.Format("{0:C}", tb.SixtyDays)
        End If

        If Not _sTemplate.FindControl("txt030", True) Is Nothing Then
            _sTemplate.FindControl("txt030", True).Text = String.Format("{0:C}", tb.ThirtyDays)
        End If
    End Sub

    ''' <summary>
    ''' Both balances are sums of the signed Amount column. A negative total is labelled Debit and a
    ''' zero or positive one Credit.
    ''' </summary>
    Private Sub SetOpeningClosingBalance()
        Dim OpeningClosingBalance As Double = 0
        Dim OpeningDebCred As String
        Dim ClosingDebCred As String

        ' In VB, Equals(Nothing) on a DateTime compares with DateTime.MinValue, so the undated
        ' fill leaves the opening label blank.
        If (IsNothing(_data) OrElse _startDate.Equals(Nothing)) Then
            _sTemplate.lblOpeningBal.Text = ""
        Else
            For Each row As DataRow In _data.Rows
                ' Only rows strictly before the start date count. For example, rows of -100 and
                ' +40 before the start and -20 after it give an opening balance of -60, labelled
                ' Debit.
                If (CDate(row("GLTransactionDateTime")) < _startDate) Then
                    OpeningClosingBalance += CDbl(row("Amount"))
                End If
            Next

            If (OpeningClosingBalance < 0) Then
                OpeningDebCred = "Debit"
            Else
                OpeningDebCred = "Credit"
            End If

            _sTemplate.lblOpeningBal.Text = String.Format("Opening Balance {0}  {1} ({2})  ", Format(_startDate, "dd/MM/yyyy"), Format(OpeningClosingBalance, "c"), OpeningDebCred)

        End If

        'Set closing balance
        OpeningClosingBalance = 0

        If Not (IsNothing(_data)) Then
            ' With no end date, every row counts and the label carries no date.
            If (_endDate.Equals(Nothing)) Then
                For Each row As DataRow In _data.Rows
                    OpeningClosingBalance += CDbl(row("Amount"))
                Next

                If (OpeningClosingBalance < 0) Then
                    ClosingDebCred = "Debit"
                Else
                    ClosingDebCred = "Credit"
                End If

                _sTemplate.lblClosingBal.Text = String.Format("Closing Balance {0} ({1})", Format(OpeningClosingBalance, "c"), ClosingDebCred)
            Else
                ' Rows before the exclusive end date count, which includes the whole requested end
                ' day.
                For Each row As DataRow In _data.Rows
                    If (CDate(row("GLTransactionDateTime")) < _endDate) Then
                        OpeningClosingBalance += CDbl(row("Amount"))
                    End If
                Next

                If (OpeningClosingBalance < 0) Then
                    ClosingDebCred = "Debit"
                Else
                    ClosingDebCred = "Credit"
                End If

                ' Shows the end date the caller gave by undoing the one-day shift made in
                ' FillStatement.
                _sTemplate.lblClosingBal.Text = String.Format("Closing Balance {0}  {1} ({2})  ", Format(DateAdd(DateInterval.Day, -1, _endDate), "dd/MM/yyyy"), Format(OpeningClosingBalance, "c"), ClosingDebCred)

            End If
        Else
            ' With no data, the label shows the zero total with no Debit or Credit tag.
            _sTemplate.lblClosingBal.Text = String.Format("Closing Balance {0}", Format(OpeningClosingBalance, "c"))
        End If
    End Sub

    ''' <summary>
    ''' Takes the practice name from the application-wide MPS settings, writing empty text when it
    ''' is null or empty.
    ''' </summary>
    Private Sub ProcessPracticeName()
        If Not _sTemplate.FindControl("PracticeNameValue", True) Is Nothing Then
            If Not String.IsNullOrEmpty(My.MyApplication.MPS.PracticeName) Then
                _sTemplate.FindControl("PracticeNameValue", True).Text = My.MyApplication.MPS.PracticeName
            Else
                _sTemplate.FindControl("PracticeNameValue", True).Text = String.Empty
            End If
        End If
    End Sub
    ''' <summary>
    ''' Chooses between the practitioner's own ABN and the practice ABN from MPS. UseBusinessABN is
    ''' evaluated first in the Select, and that call is what fills _userABN for the False branch.
    ''' </summary>
    Private Sub ProcessABN()
        Dim bBusinessABN As Boolean = True
        If Not _sTemplate.FindControl("ABNValue", True) Is Nothing Then
            Select Case UseBusinessABN()
                Case False
                    If Not String.IsNullOrEmpty(_userABN) Then
                        _sTemplate.FindControl("ABNValue", True).Text = _userABN
                    Else
                        _sTemplate.FindControl("ABNValue", True).Text = String.Empty
                    End If
                ' bBusinessABN is True, so this branch is the business-ABN case.
                Case bBusinessABN
                    If Not String.IsNullOrEmpty(My.MyApplication.MPS.ABN) Then
                        _sTemplate.FindControl("ABNValue", True).Text = My.MyApplication.MPS.ABN
                    Else
                        _sTemplate.FindControl("ABNValue", True).Text = String.Empty
                    End If
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Queries Users through an XPView holding UserID, UserUseBusinessABN and UserABN. Returns True
    ''' when no user matches; otherwise it returns that user's flag and caches the user's ABN only
    ''' when the flag is False.
    ''' </summary>
    Private Function UseBusinessABN() As Boolean

        If String.IsNullOrEmpty(_practitionerID.ToString) Then
            Return True
        End If


        ' A fresh Session on the default data layer, separate from the units of work the class
        ' holds.
        Dim session = New DevExpress.Xpo.Session(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim _qXP = New DevExpress.Xpo.XPView(session, GetType(Users))
        _qXP.CriteriaString = "UserID = " & _practitionerID.ToString

        _qXP.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("UserID", DevExpress.Xpo.SortDirection.None, "[UserID]", False, True),
                                                                     New DevExpress.Xpo.ViewProperty("UserUseBusinessABN", DevExpress.Xpo.SortDirection.None, "[UserUseBusinessABN]", False, True),
                                                                     New DevExpress.Xpo.ViewProperty("UserABN", DevExpress.Xpo.SortDirection.None, "[UserABN]", False, True)
                                                                    })

        ' With no matching user, the statement falls back to the business ABN.
        If _qXP.Count = 0 Then
            Return True
        End If

        ' Only the first row of the view is read.
        Dim bUseBAbn As Boolean = CType(_qXP(0)("UserUseBusinessABN"), Boolean)
        If bUseBAbn = False Then
            _userABN = CStr(_qXP(0)("UserABN"))
        End If

        Return bUseBAbn

    End Function
    ''' <summary>
    ''' Uses the name from the client object loaded in the constructor.
    ''' </summary>
    Private Sub ProcessClientName()
        If Not _sTemplate.FindControl("ClientFirstLastName", True) Is Nothing Then
            _sTemplate.FindControl("ClientFirstLastName", True).Text = _client.ClientFirstLastName
        End If

    End Sub
    ''' <summary>
    ''' With no address rows, the three address fields are cleared; with one or more, only the first
    ''' row is used.
    ''' </summary>
    Private Sub ProcessClientAddress()
        Select Case _clientAddressDS.Rows.Count
            Case 0
                If Not _sTemplate.FindControl("ClientAddressLine1Value", True) Is Nothing Then
                    _sTemplate.FindControl("ClientAddressLine1Value", True).Text = String.Empty
                End If

                If Not _sTemplate.FindControl("ClientAddressLine2Value", True) Is Nothing Then
                    _sTemplate.FindControl("ClientAddressLine2Value", True).Text = String.Empty
                End If

                If Not _sTemplate.FindControl("ClientSuburbPostcode", True) Is Nothing Then
                    _sTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Empty
                End If

            Case 1 'Only one address
                GetAddressInfo(0)
            Case Else 'Multiple addresses
                GetAddressInfo(0)

        End Select
    End Sub
    ''' <summary>
    ''' Address lines that are DBNull become empty text.
    ''' </summary>
    Private Sub GetAddressInfo(rowindex As Integer)
        Dim dr As DataRow = _clientAddressDS.Rows(rowindex)

        If Not _sTemplate.FindControl("ClientAddressLine1Value", True) Is Nothing Then
            If Not IsDBNull(dr("AddressLine1")) Then
                _sTemplate.FindControl("ClientAddressLine1Value", True).Text = DirectCast(dr("AddressLine1"), String)
            Else
                _sTemplate.FindControl("ClientAddressLine1Value", True).Text = String.Empty
            End If
        End If

        If Not _sTemplate.FindControl("ClientAddressLine2Value", True) Is Nothing Then
            If Not IsDBNull(dr("AddressLine2")) Then
                _sTemplate.FindControl("ClientAddressLine2Value", True).Text = DirectCast(dr("AddressLine2"), String)
            Else
                _sTemplate.FindControl("ClientAddressLine2Value", True).Text = String.Empty
            End If
        End If

        If Not _sTemplate.FindControl("ClientSuburbPostcode", True) Is Nothing Then
            ' Suburb and postcode are written only when the row has a postcode GUID that is not
            ' DBNull or Guid.Empty.
            If Not IsDBNull(dr("PostcodeGUID")) AndAlso Not dr("PostcodeGUID").Equals(Guid.Empty) Then
                _sTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Format("{0} {1}", DirectCast(dr("Suburb"), String), DirectCast(dr("Postcode"), String))

                If Not _sTemplate.FindControl("ClientAddressLine2Value", True) Is Nothing Then
                    If _sTemplate.FindControl("ClientAddressLine2Value", True).Text = String.Empty Then
                        _sTemplate.FindControl("ClientAddressLine2Value", True).Text = _sTemplate.FindControl("ClientSuburbPostcode", True).Text
                        _sTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Empty
                    End If
                End If
            Else
                _sTemplate.FindControl("ClientSuburbPostcode", True).Text = String.Empty
            End If
        End If

        dr = Nothing
    End Sub

    ''' <summary>
    ''' Copies the practice location into the header controls. Each control whose name ends in an
    ''' extra "a" gets the same value as its base name, so a layout can show the location twice.
    ''' Returns 0 on every path, and Fill ignores the result.
    ''' </summary>
    Private Function ProcessPracticeAddress() As Integer
        Dim _l As Data.Locations = _location

        If Not _sTemplate.FindControl("lblLocation", True) Is Nothing Then
            If Not IsNothing(_l.Location) Then
                _sTemplate.FindControl("lblLocation", True).Text = _l.Location
            Else
                _sTemplate.FindControl("lblLocation", True).Text = String.Empty
            End If
        End If

        If Not _sTemplate.FindControl("PracticeLocationAddressLine1", True) Is Nothing Then
            If Not IsNothing(_l.LocationAddressLine1) Then

                _sTemplate.FindControl("PracticeLocationAddressLine1", True).Text = _l.LocationAddressLine1

            Else
                _sTemplate.FindControl("PracticeLocationAddressLine1", True).Text = String.Empty
            End If
        End If

        If Not _sTemplate.FindControl("PracticeLocationAddressLine1a", True) Is Nothing Then
            If Not IsNothing(_l.LocationAddressLine1) Then
                _sTemplate.FindControl("PracticeLocationAddressLine1a", True).Text = _l.LocationAddressLine1
            Else
                _sTemplate.FindControl("PracticeLocationAddressLine1a", True).Text = String.Empty
            End If
        End If

        '2
        If Not _sTemplate.FindControl("PracticeLocationAddressLine2", True) Is Nothing Then
            If Not IsNothing(_l.LocationAddressLine2) Then
                _sTemplate.FindControl("PracticeLocationAddressLine2", True).Text = _l.LocationAddressLine2
            Else
                _sTemplate.FindControl("PracticeLocationAddressLine2", True).Text = String.Empty
            End If
        End If

        If Not _sTemplate.FindControl("PracticeLocationAddressLine2a", True) Is Nothing Then
            If Not IsNothing(_l.LocationAddressLine2) Then
                _sTemplate.FindControl("PracticeLocationAddressLine2a", True).Text = _l.LocationAddressLine2
            Else
                _sTemplate.FindControl("PracticeLocationAddressLine2a", True).Text = String.Empty
            End If
        End If

        If Not _sTemplate.FindControl("PracticeLocationSuburb", True) Is Nothing Then
            _sTemplate.FindControl("PracticeLocationSuburb", True).Text = _l.SuburbPostcode
        End If

        If Not _sTemplate.FindControl("PracticeLocationSuburba", True) Is Nothing Then
            _sTemplate.FindControl("PracticeLocationSuburba", True).Text = _l.SuburbPostcode
        End If

        If Not _sTemplate.FindControl("PracticeLocationPhone", True) Is Nothing Then
            If Not IsNothing(_l.LocationPhone) Then
                _sTemplate.FindControl("PracticeLocationPhone", True).Text = _l.LocationPhone
            Else
                _sTemplate.FindControl("PracticeLocationPhone", True).Text = String.Empty
            End If
        End If
        _l = Nothing
        Return 0
    End Function

    ''' <summary>
    ''' Cancels printing of the current detail row when its transaction time is before the start
    ''' date, or at or after the exclusive end date. Nothing is filtered when no start date is set,
    ''' and the end bound is checked only inside the start-date case.
    ''' </summary>
    Private Sub StatementDetail_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs)


        If Not _startDate.Equals(DateTime.MinValue) Then

            If CType(_sTemplate.GetCurrentColumnValue("GLTransactionDateTime"), DateTime) < _startDate Then
                e.Cancel = True
            End If
            If Not _endDate.Equals(DateTime.MinValue) Then
                If CType(_sTemplate.GetCurrentColumnValue("GLTransactionDateTime"), DateTime) >= _endDate Then
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

#Region "Classes"
    ''' <summary>
    ''' Computes a client's outstanding invoice totals in four age bands that end at a base date.
    ''' All work happens in the constructor, and the results are read through the four properties.
    ''' </summary>
    Public Class TrialAgedBalance
        Private _baseDate As DateTime = DateTime.MinValue
        ''' <summary>
        ''' For the client's type 2 ledger rows dated in the range {0} inclusive to {1} exclusive,
        ''' sums invoice amount minus all payments recorded against it. It counts rows still owing
        ''' more than zero, or rows with no payment and an amount above zero. {2} is the client
        ''' GUID, and dates arrive as yyyy-MM-dd strings.
        ''' </summary>
        Private STR_SQLTAB As String = "SELECT SUM(InvoiceAmount) - SUM(AmountPaid) AS Balance FROM " &
                                        "(SELECT     GeneralLedger.ClientGUID, GeneralLedger.GLTransactionDateTime, GeneralLedger.GLAmount AS InvoiceAmount, SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS AmountPaid, " &
                                        "GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS OutstandingBalance " &
                                        "FROM          GeneralLedger INNER JOIN Client ON GeneralLedger.ClientGUID = Client.ClientGUID LEFT OUTER JOIN " &
                                        "GeneralLedgerPayment ON GeneralLedger.GLGUID = GeneralLedgerPayment.GLPaymentForGLGUID " &
                                        "GROUP BY GeneralLedger.ClientGUID, GeneralLedger.GLTransactionTypeID, GeneralLedger.GLTransactionDateTime,  GeneralLedgerPayment.GLPaymentForGLGUID, GeneralLedger.GLAmount " &
                                        "HAVING      (GeneralLedger.GLTransactionTypeID = 2) AND (GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) > 0) AND " &
                                        " (GeneralLedger.GLTransactionDateTime >= CONVERT(DATETIME, '{0}', 102)) AND  (GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{1}', 102)) OR " &
                                        "(GeneralLedger.GLTransactionTypeID = 2) AND (GeneralLedger.GLTransactionDateTime >= CONVERT(DATETIME, '{0}', 102)) AND  " &
                                        "(GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{1}', 102)) AND  (GeneralLedgerPayment.GLPaymentForGLGUID IS NULL) AND (GeneralLedger.GLAmount > 0)) AS a GROUP BY ClientGUID HAVING (ClientGUID = '{2}')"

        ''' <summary>
        ''' Same filter as STR_SQLTAB with only an upper bound, so it covers every qualifying
        ''' invoice dated before {0}; {1} is the client GUID.
        ''' </summary>
        Private STR_SQLRemainder As String = "SELECT SUM(InvoiceAmount) - SUM(AmountPaid) AS Balance FROM " &
                                        "(SELECT     GeneralLedger.ClientGUID, GeneralLedger.GLTransactionDateTime, GeneralLedger.GLAmount AS InvoiceAmount, SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS AmountPaid, " &
                                        "GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) AS OutstandingBalance " &
                                        "FROM          GeneralLedger INNER JOIN Client ON GeneralLedger.ClientGUID = Client.ClientGUID LEFT OUTER JOIN " &
                                        "GeneralLedgerPayment ON GeneralLedger.GLGUID = GeneralLedgerPayment.GLPaymentForGLGUID " &
                                        "GROUP BY GeneralLedger.ClientGUID, GeneralLedger.GLTransactionTypeID, GeneralLedger.GLTransactionDateTime,  GeneralLedgerPayment.GLPaymentForGLGUID, GeneralLedger.GLAmount " &
                                        "HAVING      (GeneralLedger.GLTransactionTypeID = 2) AND (GeneralLedger.GLAmount - SUM(COALESCE (GeneralLedgerPayment.AmountPaid, 0)) > 0) AND " &
                                        " (GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{0}', 102)) OR " &
                                        "(GeneralLedger.GLTransactionTypeID = 2) AND (GeneralLedger.GLTransactionDateTime < CONVERT(DATETIME, '{0}', 102)) AND  " &
                                        "(GeneralLedgerPayment.GLPaymentForGLGUID IS NULL) AND (GeneralLedger.GLAmount > 0)) AS a GROUP BY ClientGUID HAVING (ClientGUID = '{1}')"

        Private _dt As DataTable

        ''' <summary>
        ''' All four queries run here, so each construction hits the database four times.
        ''' </summary>
        Public Sub New(clientGuid As Guid, BaseDate As DateTime)
            _baseDate = BaseDate

            ProcessTrialBalance(clientGuid)

        End Sub
        Private Sub ProcessTrialBalance(clientGUID As Guid)
            ' One command and connection serve all four queries and are closed at the end.
            Dim cmd = CalteBex.Config.getDBCommand
            cmd.Connection.Open()

            ' With base date B, ThirtyDays covers B-30 up to B, SixtyDays covers B-60 up to B-30,
            ' NinetyDays covers B-90 up to B-60, and OverNinetyDays covers everything before B-90.
            ' An invoice dated 45 days before B lands in SixtyDays.
            Dim sql = String.Format(STR_SQLTAB, Format(DateMinus30, "yyyy-MM-dd"), Format(_baseDate, "yyyy-MM-dd"), clientGUID)
            Dim result As Object
            cmd.CommandText = sql
            result = cmd.ExecuteScalar
            ' ExecuteScalar gives Nothing when the outer query returns no row, meaning the client
            ' has no qualifying invoice in that band; that is stored as 0.
            If IsNothing(result) Then
                ThirtyDays = 0
            Else
                ThirtyDays = CDbl(result)
            End If

            sql = String.Format(STR_SQLTAB, Format(DateMinus60, "yyyy-MM-dd"), Format(DateMinus30, "yyyy-MM-dd"), clientGUID)
            cmd.CommandText = sql
            result = Nothing
            result = cmd.ExecuteScalar
            If IsNothing(result) Then
                SixtyDays = 0
            Else
                SixtyDays = CDbl(result)
            End If

            sql = String.Format(STR_SQLTAB, Format(DateMinus90, "yyyy-MM-dd"), Format(DateMinus60, "yyyy-MM-dd"), clientGUID)
            cmd.CommandText = sql
            result = Nothing
            result = cmd.ExecuteScalar
            If IsNothing(result) Then
                NinetyDays = 0
            Else
                NinetyDays = CDbl(result)
            End If

            ' The oldest band has no lower bound, so it uses the remainder query with B-90 as its
            ' only limit.
            sql = String.Format(STR_SQLRemainder, Format(DateMinus90, "yyyy-MM-dd"), clientGUID)
            cmd.CommandText = sql
            result = Nothing
            result = cmd.ExecuteScalar
            If IsNothing(result) Then
                OverNinetyDays = 0
            Else
                OverNinetyDays = CDbl(result)
            End If
            cmd.Connection.Close()
        End Sub
        ''' <summary>
        ''' Computed from _baseDate on each read; only the date part reaches the SQL through the
        ''' yyyy-MM-dd format.
        ''' </summary>
        Public ReadOnly Property DateMinus30 As DateTime
            Get
                Return DateAdd(DateInterval.Day, -30, _baseDate)
            End Get
        End Property
        Public ReadOnly Property DateMinus60 As DateTime
            Get
                Return DateAdd(DateInterval.Day, -60, _baseDate)
            End Get
        End Property
        Public ReadOnly Property DateMinus90 As DateTime
            Get
                Return DateAdd(DateInterval.Day, -90, _baseDate)
            End Get
        End Property

        ''' <summary>
        ''' The bucket totals are plain settable values that ProcessTrialBalance writes once each.
        ''' </summary>
        Private _thirtyDays As Double
        Public Property ThirtyDays As Double
            Get
                Return _thirtyDays
            End Get
            Set(value As Double)
                _thirtyDays = value
            End Set
        End Property

        Private _sixtyDays As Double
        Public Property SixtyDays As Double
            Get
                Return _sixtyDays
            End Get
            Set(value As Double)
                _sixtyDays = value
            End Set
        End Property

        Private _ninetyDays As Double
        Public Property NinetyDays As Double
            Get
                Return _ninetyDays
            End Get
            Set(value As Double)
                _ninetyDays = value
            End Set
        End Property

        Private _overNinetyDays As Double
        Public Property OverNinetyDays As Double
            Get
                Return _overNinetyDays
            End Get
            Set(value As Double)
                _overNinetyDays = value
            End Set
        End Property
    End Class
#End Region
End Class
End Namespace
