' Lists clients with appointment statistics in a grid and lets the user export, print, filter and
' open a client. The user picks a period in RadioGroup1, and GetData turns that choice into
' FromDate and ToDate. GetData_AllClients then fills one of two SQL texts, reads the results
' through a raw data reader into a DataTable with two computed columns, and binds that table to
' the grid. Without the social-functions permission, both queries are narrowed to clients the
' current user can see, and the warning flyout built in the constructor is shown. Practitioner
' names for each client come from XPO ClientAccess objects loaded through the form's UnitOfWork.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class ClientExportExtended
    Implements IReport

#Region "Constants and Variables"
    ''' <summary>
    ''' UnitOfWork on the default XPO data layer, used only by GetPractitioners; it lives as long as
    ''' the form.
    ''' </summary>
    Dim _session As New UnitOfWork(XpoDefault.DataLayer)
    Dim _fromDate As Date
    Dim _toDate As Date
    ''' <summary>
    ''' Lists intake clients (ClientEntryTypeID 1). {0} and {1} are the first day of this year and
    ''' of next year, so AppointmentsThisYear counts non-cancelled appointments in the calendar
    ''' year. The join to Appointments T1 produces one row per appointment, which DISTINCT
    ''' collapses. Subqueries a and b join through T1, so a client with no appointments gets 0 from
    ''' COALESCE for AppointmentQty and AppointmentsCancelled. Gender codes 1, 2, 3 and 9 become
    ''' letters, and any other code becomes an empty string.
    ''' </summary>
    Const strSQL_AllClients As String = "SELECT DISTINCT T3.FirstName, T3.LastName, T3.DateOfBirth, " &
        "Gender = CASE WHEN T3.Gender = '1' THEN 'M' WHEN T3.Gender = '2' THEN 'F' WHEN T3.Gender = '3' THEN 'I' WHEN T3.Gender = '9' THEN 'U' ELSE '' END, " &
        "T3.FriendlyClientID AS ClientID, " &
        "T3.MailingList, T3.ClientEntryTypeID, T3.ThirdPartyBillableGUID, T3.Deceased, T4.Ethnicity, T3.ClientGUID, " &
        "COALESCE (a.AppointmentQty, 0) AS AppointmentQty, " &
        "a.FirstAppointmentDate, a.LastAppointmentDate, COALESCE (b.AppointmentCancelled, 0) AS AppointmentsCancelled, " &
        "c.AppointmentsThisYear, T6.MaritalStatus, T3.RedFlag, T3.RedFlagNote, " &
        "LTRIM(COALESCE(T2.UserFirstname, '') + ' ' + COALESCE(T2.UserLastName, '')) AS ClientPractitionerName " &
        " FROM Users AS T2 RIGHT OUTER JOIN " &
        "(SELECT ClientGUID, UserID FROM ClientAccess WHERE (PrimaryPractitioner = 1)) AS T8 ON T2.UserID = T8.UserID RIGHT OUTER JOIN " &
        "Client AS T3 ON T8.ClientGUID = T3.ClientGUID LEFT OUTER JOIN " &
        "MaritalStatus AS T6 ON T3.MaritalStatusGUID = T6.MaritalStatusGUID LEFT OUTER JOIN " &
        "(SELECT ClientGUID, COUNT(AppointmentGUID) AS AppointmentsThisYear " &
        "FROM  Appointments " &
        "WHERE (AppointmentDate >= '{0}') AND (AppointmentDate < '{1}') AND (AppointmentCancelled = 0) " &
        "GROUP BY ClientGUID) AS c ON T3.ClientGUID = c.ClientGUID LEFT OUTER JOIN " &
        "Appointments AS T1 ON T3.ClientGUID = T1.ClientGUID LEFT OUTER JOIN " &
        "Ethnicity AS T4 ON T4.EthnicityGUID = T3.EthnicityGUID LEFT OUTER JOIN " &
        "(SELECT        ClientGUID, COUNT(AppointmentGUID) AS AppointmentQty, MIN(AppointmentStartTime) AS FirstAppointmentDate, MAX(AppointmentStartTime) AS LastAppointmentDate " &
        "FROM Appointments AS Appointments_2 GROUP BY ClientGUID) AS a ON a.ClientGUID = T1.ClientGUID LEFT OUTER JOIN " &
        "(SELECT ClientGUID, COUNT(AppointmentCancelled) AS  AppointmentCancelled " &
        "FROM Appointments AS Appointments_1 WHERE (AppointmentCancelled = 1) GROUP BY ClientGUID) AS b ON b.ClientGUID = T1.ClientGUID " &
        "WHERE (T3.ClientEntryTypeID = 1) "

    ''' <summary>
    ''' Keeps only clients with a non-cancelled appointment between {0} and {1}, which are FromDate
    ''' and ToDate, because of the RIGHT JOIN to T1 combined with the WHERE on T1. {2} and {3} carry
    ''' the calendar-year bounds for AppointmentsThisYear. This query selects T1.ClientGUID as its
    ''' first column. AppointmentQty is not coalesced here, so it can be NULL.
    ''' </summary>
    Const strSQL_ClientsByDatePeriod As String =
        "SELECT DISTINCT TOP (100) PERCENT T1.ClientGUID, T3.FirstName, T3.LastName, T3.DateOfBirth, " &
        "Gender = CASE WHEN T3.Gender = '1' THEN 'M' WHEN T3.Gender = '2' THEN 'F' WHEN T3.Gender = '3' THEN 'I' WHEN T3.Gender = '9' THEN 'U' ELSE '' END, " &
        "T3.FriendlyClientID AS ClientID, " &
        "T3.MailingList, T3.ClientEntryTypeID, T3.ThirdPartyBillableGUID, T3.Deceased, T4.Ethnicity, " &
        "a.AppointmentsThisYear, B.AppointmentQty, B.FirstAppointmentDate, B.LastAppointmentDate, " &
        "COALESCE (c.AppointmentCancelled, 0) AS AppointmentsCancelled, T6.MaritalStatus, " &
        "T3.RedFlag, T3.RedFlagNote,LTRIM(COALESCE(T2.UserFirstname, '') + ' ' + COALESCE(T2.UserLastName, '')) AS ClientPractitionerName " &
        "FROM (SELECT ClientGUID, UserID FROM ClientAccess WHERE (PrimaryPractitioner = 1)) AS T7 LEFT OUTER JOIN " &
        "Users AS T2 ON T7.UserID = T2.UserID RIGHT OUTER " &
        "JOIN Client AS T3 ON T7.ClientGUID = T3.ClientGUID LEFT OUTER JOIN " &
        "MaritalStatus AS T6 ON T3.MaritalStatusGUID = T6.MaritalStatusGUID LEFT OUTER JOIN " &
        "(SELECT        ClientGUID, COUNT(AppointmentGUID) AS AppointmentQty, MIN(AppointmentStartTime) AS FirstAppointmentDate, MAX(AppointmentStartTime) AS LastAppointmentDate " &
        "FROM Appointments AS Appointments_2 GROUP BY ClientGUID) AS B ON B.ClientGUID = T3.ClientGUID LEFT OUTER JOIN " &
        "(SELECT        ClientGUID, COUNT(AppointmentGUID) AS AppointmentsThisYear " &
        "FROM Appointments " &
        "WHERE (AppointmentDate >= '{2}') AND (AppointmentDate < '{3}') AND (AppointmentCancelled = 0) " &
        "GROUP BY ClientGUID) AS a ON T3.ClientGUID = a.ClientGUID LEFT OUTER JOIN " &
        "Ethnicity AS T4 ON T4.EthnicityGUID = T3.EthnicityGUID RIGHT OUTER JOIN " &
        "Appointments AS T1 ON T3.ClientGUID = T1.ClientGUID LEFT OUTER JOIN " &
        "(SELECT        ClientGUID, COUNT(AppointmentCancelled) AS AppointmentCancelled " &
        "FROM  Appointments AS Appointments_1 " &
        "WHERE (AppointmentCancelled = 1) " &
        "GROUP BY ClientGUID) AS c ON c.ClientGUID = T3.ClientGUID " &
        "WHERE (T3.ClientEntryTypeID = 1) AND (T1.AppointmentDate >= '{0}') AND (T1.AppointmentDate <= '{1}') AND (T1.AppointmentCancelled = 0) "

    ''' <summary>
    ''' Rebuilt on every GetData_AllClients call and bound to grdClients; it stays Nothing when the
    ''' query returns no rows.
    ''' </summary>
    Dim _clientExportTable As DataTable
    ''' <summary>
    ''' Created by InitialiseFlyout, which the constructor calls, and ShowFlyout relies on it
    ''' already existing.
    ''' </summary>
    Dim _fp As ReportFlyoutWarning
    Dim _clientExportDataset As DataSet


#End Region


    ''' <summary>
    ''' Removes the first summary item of the FirstName column for the duration of the Excel export,
    ''' then puts it back. Only index 0 is saved, so any further items removed by Clear are not
    ''' restored.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim sum As GridColumnSummaryItem = Nothing
        If colFirstName.Summary.Count > 0 Then
            sum = colFirstName.Summary(0)
        End If

        colFirstName.Summary.Clear()

        MainForm.ExportReportToExcel(grdClients.DefaultView, "ClientExport", Nothing)

        If Not IsNothing(sum) Then
            colFirstName.Summary.Add(sum)
        End If
    End Sub


    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        grdClients.ShowPrintPreview()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Property FromDate As Date
        Get
            Return _fromDate
        End Get
        Set(value As Date)
            _fromDate = value
        End Set
    End Property

    Public Property ToDate As Date
        Get
            Return _toDate
        End Get
        Set(value As Date)
            _toDate = value
        End Set
    End Property

    ''' <summary>
    ''' Turns the radio value into a date range. Values 1, 3, 6 and 12 mean that many months back
    ''' from today, ending today plus 86399 seconds (23:59:59). For example, 3 gives midnight three
    ''' months ago through 23:59:59 today. Value 100 takes both editors and extends the To date to
    ''' the end of its day. Value 0 clears both dates. Values 2, 4 and 5 keep whatever dates were
    ''' set before.
    ''' </summary>
    Private Sub GetData()

        MainForm.ShowNewWaitDialog("Generating report...")

        Select Case CInt(RadioGroup1.EditValue)
            Case 0
                Me.ToDate = Nothing
                Me.FromDate = Nothing

            Case 1
                Me.ToDate = DateAdd(DateInterval.Second, 86399, Date.Today)
                Me.FromDate = DateAdd(DateInterval.Month, -1, Date.Today)

            Case 3
                Me.ToDate = DateAdd(DateInterval.Second, 86399, Date.Today)
                Me.FromDate = DateAdd(DateInterval.Month, -3, Date.Today)

            Case 6
                Me.ToDate = DateAdd(DateInterval.Second, 86399, Date.Today)
                Me.FromDate = DateAdd(DateInterval.Month, -6, Date.Today)

            Case 12
                Me.ToDate = DateAdd(DateInterval.Second, 86399, Date.Today)
                Me.FromDate = DateAdd(DateInterval.Month, -12, Date.Today)

            Case 100 ' Date Range
                Me.ToDate = DateAdd(DateInterval.Second, 86399, dteTo.DateTime)
                Me.FromDate = dteFrom.DateTime

            Case 2

            Case 4

            Case 5

        End Select


        ' The wait dialog opens before the Try, and Finally closes it on success or failure.
        ' Errors go to a message box instead of propagating.
        Try

            ' Value 0 runs the all-clients query and ignores the dates; every other value runs the
            ' period query with the current FromDate and ToDate.
            Select Case CInt(RadioGroup1.EditValue)
                Case 0 'All Clients
                    GetData_AllClients(True)

                Case Else
                    GetData_AllClients(False)
            End Select

        Catch ex As Exception
            XtraMessageBox.Show("Error retrieving Clients." & vbNewLine & ex.Message, "Client List Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()

        End Try

    End Sub


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The flyout must exist before GetData_AllClients can call ShowFlyout.
        InitialiseFlyout()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Joins every practitioner with ClientAccess to the client into one string, wrapping primary
    ''' practitioners in &lt;b&gt; tags. Each name is followed by a comma, a space and a newline,
    ''' and cutting at the last comma removes the trailing separator. For example, a primary A and a
    ''' non-primary B build "&lt;b&gt;A&lt;/b&gt;, \nB, \n", which is trimmed to
    ''' "&lt;b&gt;A&lt;/b&gt;, \nB". With no access rows the result is empty.
    ''' </summary>
    Private Function GetPractitioners(clientGUID As String) As String
        Dim op = CriteriaOperator.Parse("Client = ?", clientGUID)
        Dim CA As New XPCollection(Of ClientAccess)(_session, op)

        Dim result As String = String.Empty
        For Each act In CA
            If act.PrimaryPractitioner Then
                result &= "<b>"
            End If
            result &= act.User.UserFirstLastName

            If act.PrimaryPractitioner Then
                result &= "</b>"
            End If
            result &= ", " & vbNewLine
        Next

        If result.Contains(",") Then
            result = result.Remove(result.LastIndexOf(","))
        End If

        Return result
    End Function




    ''' <summary>
    ''' All selects the all-clients query; otherwise the period query runs. Rows are read with the
    ''' command returned by CalteBex.Config.getDBCommand.
    ''' </summary>
    Private Sub GetData_AllClients(All As Boolean)

        Dim cmd = CalteBex.Config.getDBCommand
        Dim dr As IDataReader
        Dim SQL As String = strSQL_AllClients
        Dim SQLByDate As String = strSQL_ClientsByDatePeriod

        'Add Social functionality
        'If the user does not have permission to see Appointments
        'Filter parade of clients to those clients with which the practitioner has an ClientAccess association
        If Not PermissionsManager.HasPermission(PermissionSets.General_Social_Functions) Then
            ' The text is appended after the existing WHERE and before ORDER BY, so it narrows
            ' results with AND to clients where the current user has Demographics > 0. Both SQL
            ' texts receive the same filter.
            SQL &= $" AND T3.ClientGUID IN (SELECT ClientGUID FROM ClientAccess WHERE UserID = '{UserID}' AND Demographics > 0)"
            SQLByDate &= $" AND T3.ClientGUID IN (SELECT ClientGUID FROM ClientAccess WHERE UserID = '{UserID}' AND Demographics > 0)"
            Me.ShowFlyout()
        End If


        With cmd


            If All Then
                ' The all-clients text has only two placeholders, the year bounds; for year Y they
                ' are Y-01-01 and (Y+1)-01-01.
                .CommandText = String.Format(SQL & " ORDER BY T3.LastName ", Format(New Date(Now().Year, 1, 1), "yyyy-MM-dd"), Format(New Date(Now().Year + 1, 1, 1), "yyyy-MM-dd"))

            Else
                ' Arguments follow the placeholder order: {0} and {1} are the period, {2} and {3}
                ' are the year bounds. The yyyy-MM-dd format drops any time of day from ToDate.
                .CommandText = String.Format(SQLByDate & " ORDER BY T3.LastName ", Format(FromDate, "yyyy-MM-dd"), Format(ToDate, "yyyy-MM-dd"), Format(New Date(Now().Year, 1, 1), "yyyy-MM-dd"), Format(New Date(Now().Year + 1, 1, 1), "yyyy-MM-dd"))

            End If

            .Connection.Open()

            dr = .ExecuteReader

            ' Reset so the table is built lazily from the first row's schema; with no rows it
            ' stays Nothing and the grid is bound to Nothing.
            _clientExportTable = Nothing

            'build the datatable    
            While dr.Read
                If IsNothing(_clientExportTable) Then
                    _clientExportTable = New DataTable

                    ' Column names and CLR types come from the reader's schema, so the table
                    ' matches whichever query ran.
                    Dim tblSchema As DataTable = dr.GetSchemaTable()

                    For Each schemaRow As DataRow In tblSchema.Rows
                        _clientExportTable.Columns.Add(schemaRow.Item("ColumnName").ToString(), Type.GetType(schemaRow.Item("DataType").ToString()))

                    Next

                    ' Add ClientAge Column
                    If _clientExportTable IsNot Nothing Then
                        ' Added after the query columns and filled in after reading; they must
                        ' stay last for the positional copy below.
                        _clientExportTable.Columns.Add(New DataColumn("ClientAge", GetType(System.Int32)))
                        _clientExportTable.Columns.Add(New DataColumn("PractitionerFullName", GetType(String)))
                    End If

                End If


                Dim row As DataRow = _clientExportTable.NewRow()

                ' The array covers every table column, including the two extra ones. GetValues
                ' fills only the reader's fields, leaving the last two Nothing, and ItemArray
                ' assigns by position.
                Dim values(_clientExportTable.Columns.Count - 1) As Object
                dr.GetValues(values)
                row.ItemArray = values

                _clientExportTable.Rows.Add(row)

            End While
            .Connection.Close()

        End With

        ' Second pass: computes the age from DateOfBirth and builds the practitioner list, which
        ' issues one XPO query per row.
        If _clientExportTable IsNot Nothing AndAlso _clientExportTable.Rows.Count > 0 Then
            For Each client As DataRow In _clientExportTable.Rows
                If Not IsDBNull(client.Item("DateOfBirth")) Then
                    client("ClientAge") = GetCurrentAge(CDate(client.Item("DateOfBirth")))
                End If
                If Not IsDBNull(client.Item("ClientGUID")) Then
                    client("PractitionerFullName") = GetPractitioners(client.Item("ClientGUID").ToString())
                End If
            Next
        End If

        ' DataMember is cleared because the source is a single DataTable.
        grdClients.DataMember = ""
        grdClients.DataSource = _clientExportTable

    End Sub


    Public Property ClientExportDataset As DataSet
        Get
            Return _clientExportDataset
        End Get
        Set(value As DataSet)
            _clientExportDataset = value
        End Set
    End Property



    Private Sub RadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles RadioGroup1.EditValueChanged
        ' The date editors are enabled only for the custom range value, 100.
        Dim selectionIndex As Integer = RadioGroup1.EditValue
        If selectionIndex = 100 Then
            dteTo.Enabled = True
            dteFrom.Enabled = True
        Else
            dteTo.Enabled = False
            dteFrom.Enabled = False
        End If
    End Sub

    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        Application.DoEvents()
        Me.GetData()
    End Sub

    Private Sub btnExportContactDetails_Click(sender As Object, e As EventArgs) Handles btnExportContactDetails.Click
        ' Opens the contact export only when the view has rows, and passes the grid view itself.
        If gvClients.RowCount <> 0 Then
            Dim objContactExport As New ContactDetailExportForm(gvClients)
            objContactExport.ShowDialog()
        End If


    End Sub

    Private Sub btnGoToClient_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnGoToClient.ButtonClick
        ' Reads ClientGUID from the focused row, then opens a client form as an MDI child of
        ' MainForm and loads that client.
        Dim _clientGUID As Guid = gvClients.GetFocusedRowCellValue(colClientGUID)
        MainForm.ShowNewWaitDialog("Loading Client Details...")

        Dim newClientForm As ClientForm = vellaLix.UI.MainForm.GetClientForm
        newClientForm.MdiParent = My.Application.OpenForms.Item("MainForm")
        newClientForm.Show()
        newClientForm.Activate()
        newClientForm.LoadClientDetails(_clientGUID)

    End Sub

    Private Sub ClientExportExtended_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MainForm.GridShowFindPanelAndDisableFilters(Me.gvClients)
        ' Defaults the custom range to the last seven days.
        Me.dteFrom.DateTime = Today.AddDays(-7)
        Me.dteTo.DateTime = Today
    End Sub

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        ' Toggles the auto-filter row, header filter buttons and filter panel together.
        gvClients.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvClients.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
            gvClients.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvClients.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvClients.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

#Region "Flyout Permission"
    Public ReadOnly Property UserID As Integer Implements IReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    ''' <summary>
    ''' Adds the flyout hidden and anchored to LayoutControl1; ShowFlyout later pops it up.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1

        Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub
#End Region

    ''' <summary>
    ''' Subtracts the birth year from the current year, then takes one off if this year's birthday
    ''' is still ahead. For example, someone born 30 years ago with a birthday later this year gets
    ''' 30 reduced to 29.
    ''' </summary>
    Public Function GetCurrentAge(dob As Date) As Integer
        Dim age As Integer = Today.Year - dob.Year
        If dob > Today.AddYears(-age) Then
            age = age - 1
        End If
        Return age
    End Function

End Class
End Namespace
