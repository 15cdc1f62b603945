' A grid view for bulk-editing client records that narrows the client list to a chosen appointment
' period and hands loading, saving and deleting to a ClientBulkEditPresenter. GetData, run from
' the get-data button, turns the radio group choice into FromDate and ToDate, builds a filter
' string in GetFilterCriteria and passes it to the presenter's GetClientList. It then binds
' whatever ClientBulkEditList holds to the grid. Edits are saved through ApplyChanges, and deletes
' go through DeleteRecord after a referential-integrity check. The unbound practitioner column is
' filled row by row from client access records read through the presenter's unit of work.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid


Namespace vellaLix.UI
Public Class ClientBulkEditView
    Implements MPPresenter.IClientBulkEdit
    Implements IMaintenanceControlGrid

    ''' <summary>
    ''' Host used to show related-record dialogs and the dialog that blocks a deletion. It is set
    ''' only by the constructor that takes a BaseMaintenance, as is presenter, so only that
    ''' constructor yields a working view.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Dim presenter As MPPresenter.ClientBulkEditPresenter
    Private _parent As UI.BaseMaintenance
    Private Const strSQL_AllClients As String = " SELECT DISTINCT c.ClientGUID, T3.LastName FROM (SELECT ClientGUID, COUNT(AppointmentGUID) AS AppointmentsThisYear FROM Appointments WHERE (AppointmentDate >= '{0}') AND (AppointmentDate < '{1}') AND (AppointmentCancelled = 0) GROUP BY ClientGUID) AS c RIGHT OUTER JOIN Client AS T3 ON c.ClientGUID = T3.ClientGUID LEFT OUTER JOIN Appointments AS T1 ON T3.ClientGUID = T1.ClientGUID LEFT OUTER JOIN Users AS T2 ON T3.ClientPractitionerID = T2.UserID LEFT OUTER JOIN Ethnicity AS T4 ON T4.EthnicityGUID = T3.EthnicityGUID LEFT OUTER JOIN (SELECT ClientGUID, COUNT(AppointmentGUID) AS AppointmentQty, MIN(AppointmentStartTime) AS FirstAppointmentDate, MAX(AppointmentStartTime) AS LastAppointmentDate FROM Appointments AS Appointments_2 GROUP BY ClientGUID) AS a ON a.ClientGUID = T1.ClientGUID LEFT OUTER JOIN (SELECT ClientGUID, COUNT(AppointmentCancelled) AS AppointmentCancelled FROM Appointments AS Appointments_1 WHERE (AppointmentCancelled = 1) GROUP BY ClientGUID) AS b ON b.ClientGUID = T1.ClientGUID WHERE (T3.ClientEntryTypeID = 1) ORDER BY T3.LastName"
    ''' <summary>
    ''' {0} is the inclusive start and {1} the exclusive end, both in yyyy-MM-dd. The query returns
    ''' each client of entry type 1 that has at least one uncancelled appointment in that range.
    ''' DISTINCT collapses clients with several such appointments into one row.
    ''' </summary>
    Private Const strSQL_ClientsByDatePeriod As String = "SELECT   DISTINCT T1.ClientGUID, T3.LastName FROM     Client AS T3 RIGHT OUTER JOIN         Appointments AS T1 ON T3.ClientGUID = T1.ClientGUID WHERE    (T3.ClientEntryTypeID = 1)         AND (T1.AppointmentDate >= '{0}')         AND (T1.AppointmentDate < '{1}')         AND (T1.AppointmentCancelled = 0) ORDER BY T3.LastName;"
    ''' <summary>
    ''' Collection shown in the grid. It is written through ClientBulkEditList, which implements the
    ''' interface's ClientList, and DataBind attaches it to the grid.
    ''' </summary>
    Protected _editedList As XPCollection(Of vellaLix.Data.Client)
    ''' <summary>
    ''' Column used to read the focused row's key, and also the column read from each row that
    ''' GetFilterCriteria's query returns.
    ''' </summary>
    Private Const IDField As String = "ClientGUID"
    Private Const FieldName As String = "ClientFirstLastName"
    Private _fromDate As Date
    Private _toDate As Date

    ''' <summary>
    ''' Parameterless constructor for the designer; it creates no presenter.
    ''' </summary>
    Public Sub New()

        ' Starts False for the first load. ApplyChanges sets it True, and every later
        ' GetClientList call then receives True.
        HardRefreshClientList = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        HardRefreshClientList = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.   
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Enabled = False
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Enabled = False
        UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter is given this view as its IClientBulkEdit. Its uOW also backs HasChanges
        ' and GetPractitioners.
        presenter = New MPPresenter.ClientBulkEditPresenter(Me)
        ' Only users holding permission 5001 may edit the practitioner column; everyone else sees
        ' it read-only.
        If vellaLix.Data.PermissionsManager.HasPermission(5001) Then
            colPractitioner.OptionsColumn.AllowEdit = True

        Else
            colPractitioner.OptionsColumn.AllowEdit = False
        End If

        _baseMaintenance = BaseMaintenance

        With MaintenanceGridControl.EmbeddedNavigator.Buttons
            .Append.Hint = "Add"
            .CancelEdit.Hint = "Cancel Edit"
            .Edit.Hint = "Edit"
            .EndEdit.Hint = "End Edit"
            .First.Hint = "First"
            .Last.Hint = "Last"
            .Next.Hint = "Next"
            .NextPage.Hint = "Next Page"
            .Prev.Hint = "Previous"
            .PrevPage.Hint = "Previous Page"
            .Remove.Hint = "Remove"

        End With
    End Sub

    Public Property ClientBulkEditList() As XPCollection(Of vellaLix.Data.Client) Implements MPPresenter.IClientBulkEdit.ClientList
        Get
            Return _editedList

        End Get
        Set(ByVal value As XPCollection(Of vellaLix.Data.Client))
            _editedList = value
        End Set
    End Property

    Protected Sub DataBind()
        ' Lets this repository editor render HTML markup in cell text, such as the bold tags that
        ' GetPractitioners produces.
        Me.RepositoryItemTextEdit1.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True

        With MaintenanceGridControl
            ' An empty DataMember binds the grid to the collection itself rather than to a member
            ' of it.
            .DataMember = ""
            .DataSource = _editedList
        End With

    End Sub

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
    End Sub

    ''' <summary>
    ''' Apply Changes to current object being edited
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' IsValid always returns True, so every call saves through the presenter. The list is then
        ' marked for hard refresh on later loads.
        If IsValid() = True Then
            presenter.Update()
            HardRefreshClientList = True
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True

    End Function
    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel

    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title carries today's date formatted as yyyyMMdd.
        MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - Clients ({0})", Format(Now, "yyyyMMdd")), Nothing)

    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            Dim message As String = "Unable to print list - Please check that a printer is installed and turned on"
            Dim caption As String = "Printing Unavailable"
            XtraMessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The Delete key takes the same confirmation and integrity-check path as the navigator's
    ''' Remove button. Handled stops the grid's own key processing.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If

    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements MPPresenter.IClientBulkEdit.CanDeleteRecord
        Dim ri As New MaintenanceReferentialIntegrity()
        ' Whether the client can be deleted is decided by MaintenanceReferentialIntegrity for the
        ' ClientEntry table.
        Return ri.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.ClientEntry, RecordID)
    End Function
    ''' <summary>
    ''' Asks for confirmation, then reads the key and name from the focused row. If the integrity
    ''' check passes, the presenter deletes the object that the binding manager reports as current.
    ''' Otherwise the related records that block the delete are shown. This relies on the currency
    ''' manager's position matching the grid's focused row.
    ''' </summary>
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim result As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            Dim RecordID As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
            Dim RecordName As String = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName))
            If CanDeleteRecord(RecordID) Then
                Dim GridControl As GridControl = GridView1.GridControl
                'form's CurrencyManager 
                Dim manager As BindingManagerBase = GridControl.BindingContext(GridControl.FocusedView.DataSource)
                ' Get the Currently selected entity
                Dim CurrentObject As vellaLix.Data.Client = CType(manager.Current, vellaLix.Data.Client)
                ' The binding manager may have no current item, for example when the list is
                ' empty, so nothing is deleted then.
                If Not IsNothing(CurrentObject) Then
                    presenter.Delete(CurrentObject)
                End If
            Else
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.ClientEntry, RecordID, RecordName, False)
            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Handled suppresses the grid's built-in removal, so a removal always passes through the
        ' confirmation and the integrity check.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If

    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Unsaved edits are reported as whatever the presenter's unit of work says it is tracking.
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        ' Unlike DeleteRecord, the name here comes from the cell's display text, not its raw
        ' value.
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.ClientEntry, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As GridView Implements MPPresenter.IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Whatever the argument, each call also applies the powder-blue row colour and the
        ' even/odd row appearance, and clears any active filter.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

    ''' <summary>
    ''' From Date of List Criteria
    ''' </summary>
    Public Property FromDate() As Date Implements MPPresenter.IClientBulkEdit.FromDate
        Get
            Return _fromDate
        End Get
        Set(ByVal value As Date)
            _fromDate = value
        End Set
    End Property

    ''' <summary>
    ''' To Date of List Criteria
    ''' </summary>
    Public Property ToDate() As Date Implements MPPresenter.IClientBulkEdit.ToDate
        Get
            Return _toDate
        End Get
        Set(ByVal value As Date)
            _toDate = value
        End Set
    End Property

    Public Overridable Sub GetData() Implements MPPresenter.IClientBulkEdit.GetData
        ' Lets pending window messages run before the load starts. Loading must finish before
        ' DataBind so the grid binds the collection the presenter produced.
        System.Windows.Forms.Application.DoEvents()
        RetrieveClientList()
        DataBind()
    End Sub

    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        GetData()
    End Sub

    Protected Overridable Sub RetrieveClientList()
        MainForm.ShowNewWaitDialog("Loading data...")

        ' Hides the new-item row, because clients are not added from this grid.
        GridView1.OptionsView.NewItemRowPosition = NewItemRowPosition.None

        ' The radio values mean: 0 for all clients, 1, 3, 6 or 12 for that many months back from
        ' today, and 100 for the custom range. A value that matches no case leaves the previous
        ' dates in place.
        Select Case CInt(RadioGroup1.EditValue)
            'All Clients
            Case 0
                ToDate = Nothing
                FromDate = Nothing

            'Last Month
            Case 1
                ' ToDate is tomorrow because the query's upper bound is exclusive, so all of today
                ' is included. For 1, FromDate is the same day last month; from the 31st, DateAdd
                ' lands on the last day of the shorter month.
                ToDate = DateAdd(DateInterval.Day, 1, Date.Today)
                FromDate = DateAdd(DateInterval.Month, -1, Date.Today)

            '3 Months
            Case 3
                ToDate = DateAdd(DateInterval.Day, 1, Date.Today)
                FromDate = DateAdd(DateInterval.Month, -3, Date.Today)

            '6 Months
            Case 6
                ToDate = DateAdd(DateInterval.Day, 1, Date.Today)
                FromDate = DateAdd(DateInterval.Month, -6, Date.Today)

            '12 Months
            Case 12
                ToDate = DateAdd(DateInterval.Day, 1, Date.Today)
                FromDate = DateAdd(DateInterval.Month, -12, Date.Today)

            Case 100
                ' One day is added to the picked end date so that the whole end day falls inside
                ' the exclusive bound.
                ToDate = DateAdd(DateInterval.Day, 1, dteTo.DateTime)
                FromDate = dteFrom.DateTime
        End Select

        ' Errors from building the filter or from the presenter are shown in a message box instead
        ' of being raised to the caller.
        Try
            Dim SearchAllClients As Integer = RadioGroup1.EditValue
            If SearchAllClients = 0 Then
                presenter.GetClientList(GetFilterCriteria(True), HardRefreshClientList)
            Else
                presenter.GetClientList(GetFilterCriteria(False), HardRefreshClientList)

            End If


        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error retrieving Clients.{0}{1}", vbCrLf, ex.Message), "Client List Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally so the wait dialog closes even when loading fails.
            MainForm.HideNewWaitDialog()

        End Try

    End Sub

    Protected Overridable Property HardRefreshClientList As Boolean

    Public WriteOnly Property HealthFundList As XPCollection(Of vellaLix.Data.HealthFund) Implements MPPresenter.IClientBulkEdit.HealthFundList
        Set(value As XPCollection(Of vellaLix.Data.HealthFund))
            ' The presenter pushes the health fund list here. The dropdown stores HealthFundGUID
            ' and shows HealthFund_.
            ddHealthFunds.DataSource = value
            ddHealthFunds.ValueMember = "HealthFundGUID"
            ddHealthFunds.DisplayMember = "HealthFund_"
        End Set
    End Property

    ''' <summary>
    ''' Returns a criteria string for the presenter. For the all-clients choice it is a fixed test
    ''' on ClientEntryTypeID. Otherwise it runs the date-period query directly on the database and
    ''' ORs one equality per returned GUID. For example, two clients A and B give "(ClientGUID = 'A'
    ''' OR ClientGUID = 'B')". With no rows the result is just "()".
    ''' </summary>
    Protected Overridable Function GetFilterCriteria(All As Boolean) As String
        Dim SearchAll As Integer = RadioGroup1.EditValue
        If SearchAll = 0 Then
            Return "ClientEntryTypeID = 1"
        Else
            Dim strSQL As String = ""
            If All Then
                strSQL = strSQL_AllClients
                strSQL = String.Format(strSQL, Format(New Date(Now().Year, 1, 1), "yyyy-MM-dd"), Format(New Date(Now().Year + 1, 1, 1), "yyyy-MM-dd"))
            Else
                strSQL = String.Format(strSQL_ClientsByDatePeriod, Format(FromDate, "yyyy-MM-dd"), Format(ToDate, "yyyy-MM-dd"))
            End If

            Dim dt As New DataTable
            Dim cmd As IDbCommand = CalteBex.Config.getDBCommand()
            Try
                With cmd
                    .CommandType = CommandType.Text
                    ' In ADO.NET a timeout of 0 means the command waits without limit.
                    .CommandTimeout = 0
                    .CommandText = strSQL
                    .Connection.Open()
                    dt.Load(.ExecuteReader)
                End With
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "ClientBulkEditView")
            Finally
                ' Closes the connection in Finally so it is released whether Open, ExecuteReader
                ' or Load failed.
                cmd.Connection.Close()
            End Try
            Dim cList As New List(Of String)()

            For Each dr As DataRow In dt.Rows
                cList.Add(String.Format("ClientGUID = '{0}'", dr(IDField)))
            Next dr

            Return "(" & String.Join(" OR ", cList.ToArray()) & ")"

        End If
    End Function

    Private Sub RadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles RadioGroup1.EditValueChanged
        Dim SearchAll As Integer = RadioGroup1.EditValue
        ' The date pickers are enabled only for the custom-range choice (100), the only case in
        ' which RetrieveClientList reads them.
        If SearchAll = 100 Then
            dteTo.Enabled = True
            dteFrom.Enabled = True
        Else
            dteTo.Enabled = False
            dteFrom.Enabled = False
        End If
    End Sub

    Protected Overridable Sub CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        ' Called for every unbound cell the grid asks for, whatever the column, and runs a
        ' unit-of-work query per row. e.Row must be a Client.
        e.Value = GetPractitioners((TryCast(e.Row, vellaLix.Data.Client)).ClientGUID)
    End Sub

    ''' <summary>
    ''' Empty overridable hook that lets subclasses style cells.
    ''' </summary>
    Protected Overridable Sub RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)

    End Sub

    Private Sub GridView1_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        ' Grid events forward to overridable methods so subclasses can change the behaviour
        ' without rewiring handlers.
        CustomUnboundColumnData(sender, e)
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        RowCellStyle(sender, e)
    End Sub

    ''' <summary>
    ''' Builds an HTML-capable list of practitioner names. Primary practitioners are put in front in
    ''' bold, the others are appended, and each is followed by a comma and a line break. The last
    ''' comma and everything after it are then cut. Example: primary P then other O gives
    ''' "&lt;b&gt;P&lt;/b&gt;, \r\nO". Other O then primary P gives "&lt;b&gt;P&lt;/b&gt;, O".
    ''' Records without a User are skipped, and no access records give "".
    ''' </summary>
    Private Function GetPractitioners(clientGUID As Guid) As String
        ' Loads the client's access records in the presenter's unit of work, with the GUID passed
        ' as the criteria parameter.
        Dim clientAccessList As New XPCollection(Of vellaLix.Data.ClientAccess)(presenter.uOW, CriteriaOperator.Parse("Client = ?", clientGUID))
        Dim _practitionerList As String = ""
        For Each atm As vellaLix.Data.ClientAccess In clientAccessList
            If Not IsNothing(atm.User) Then
                If atm.PrimaryPractitioner = True Then
                    _practitionerList = "<b>" & atm.User.UserFirstLastName & "</b>, " & _practitionerList & vbCrLf
                Else
                    _practitionerList += atm.User.UserFirstLastName
                    _practitionerList += ", " & vbCrLf
                End If
            End If
        Next
        If _practitionerList.Contains(",") Then
            _practitionerList = _practitionerList.Remove(_practitionerList.LastIndexOf(","))
        End If
        Return _practitionerList
    End Function

    ''' <summary>
    ''' Opens ClientAccessView as a modal dialog for the focused client's GUID. Any error is shown
    ''' with its stack trace.
    ''' </summary>
    Private Sub btnEditPractitioners_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnEditPractitioners.ButtonClick
        Try
            Dim clientID As Guid = GridView1.GetFocusedRowCellValue(colClientGUID)
            Dim accessForm As Form = New ClientAccessView(clientID)
            accessForm.StartPosition = FormStartPosition.CenterParent
            accessForm.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Error settings ClientAccess Records")
        End Try
    End Sub
End Class
End Namespace
