' Shows ten radio-group scores for one consultation, keeps them in step with the consultation row,
' and charts the client's stored totals across appointments. LoadControl puts this control into a
' hidden item on the host layout and sets ConsultationField. LoadConsultation binds the two score
' boxes to the row and unpacks the stored semicolon string into the radio groups with the score
' handlers detached. It then reattaches them, so rbYBOCS1_ScoreChanged writes changes back only
' after a consultation has been loaded. Items 1–5 sum to Obsession, items 6–10 sum to Compulsion,
' and all ten make the total in CNumeric68. LoadClient and the refresh button rebuild the chart
' from GetDataTable, after RemoveEmptyAppointments has cleaned the rows.
Imports vellaLix.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors

Public Class YBOCS
    Implements IPracticeControl
    ''' <summary>
    ''' The client layout passed to LoadControl, kept so the hosting item can be registered on it.
    ''' </summary>
    Private hostLayout As LayoutControl
    ''' <summary>
    ''' Kept only for the print header built in btnPrint_Click.
    ''' </summary>
    Dim _clientName As String
    Dim _clientGUID As Guid
    ''' <summary>
    ''' Stays at the default Date until LoadConsultation gets a row, and btnPrint_Click relies on
    ''' that to choose the "History" header.
    ''' </summary>
    Dim _appointmentDate As Date
    ''' <summary>
    ''' Sum of items 1–5. It is rebuilt from zero on every load and every score change, never
    ''' incremented across calls.
    ''' </summary>
    Public Property Obsession As Integer
    ''' <summary>
    ''' Sum of items 6–10. Code elsewhere writes its backing field _Compulsion directly, which gives
    ''' the same value because the auto-property has no logic of its own.
    ''' </summary>
    Public Property Compulsion As Integer
    Dim _total As Integer
    ''' <summary>
    ''' The setter also pushes the value into txtTotalScore. rbYBOCS1_ScoreChanged writes _total
    ''' directly and bypasses this setter, so the box is refreshed through its binding there
    ''' instead.
    ''' </summary>
    Public Property Total As Integer
        Get
            Return _total
        End Get
        Set(value As Integer)
            _total = value
            Me.txtTotalScore.EditValue = _total
        End Set
    End Property

    ''' <summary>
    ''' Must run before LoadConsultation, because it sets ConsultationField, the name
    ''' LoadConsultation uses to read the stored string.
    ''' </summary>
    Public Sub LoadControl(ByVal ClientLayoutControl As LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl

        '' From Client List: loads the control layout item
        '' Lets hide the field we will be using for the through the control from displaying in the customization drop down 
        '' otherwise will have a repeat of the field

        hostLayout = ClientLayoutControl
        Dim CustDescText As LayoutControlItem
        With hostLayout.Items
            ' The raw CText47 field is kept out of the customization list so the stored string is
            ' edited only through this control and not shown a second time. If the host has no
            ' such item, this step is skipped.
            If Not IsNothing(.FindByName("CText47")) Then
                .FindByName("CText47").ShowInCustomizationForm = False
            End If
        End With

        '' Add this items to the layout items 
        CustDescText = New LayoutControlItem
        CustDescText.Name = "YBOCSLayoutItem"
        ' Added to HiddenItems, so the control sits in the customization form until the user
        ' places it on the layout.
        hostLayout.HiddenItems.AddRange(New BaseLayoutItem() {CustDescText})
        CustDescText.Control = Me
        CustDescText.Text = "YBOCSLayoutItem"
        CustDescText.TextVisible = False
        CustDescText.CustomizationFormText = "YBOCSLayoutItem"

        '' Set this ONE property to the database field that you want to store the data in.
        Me.ConsultationField = "CText47"
    End Sub

    ''' <summary>
    ''' Reloading is idempotent. Old bindings are dropped, the sums are reset, and every one of the
    ''' ten radio groups is set, either to a stored value or to Nothing.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        '' From Client List: loads the patient object for the databases
        _clientName = ClientName
        If IsNothing(ConsultationRow) = False Then
            ' Sets the date only when a row exists. With no row, the date from any earlier load is
            ' kept.
            _appointmentDate = GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If

        ' Detached first so values pushed into the radio groups below don't reach
        ' rbYBOCS1_ScoreChanged, which would rewrite the row while it is still being read.
        RemoveHandlers()
        Me._consultationRow = ConsultationRow

        ' Only index 0 is removed because this method adds at most one binding per box. Without
        ' this, a second load would leave the box bound to the previous row.
        If txtCYBOCSScores.DataBindings.Count > 0 Then txtCYBOCSScores.DataBindings.RemoveAt(0)
        If txtTotalScore.DataBindings.Count > 0 Then txtTotalScore.DataBindings.RemoveAt(0)

        If IsNothing(ConsultationRow) = False Then
            If txtCYBOCSScores.DataBindings.Count = 0 Then
                ' Binds EditValue to the row's CText47 string with formatting turned off. The box
                ' shows whatever rbYBOCS1_ScoreChanged stores there.
                txtCYBOCSScores.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText47", False))
            End If
            If txtTotalScore.DataBindings.Count = 0 Then
                ' The total box shows the row's CNumeric68 value, not a sum computed on this
                ' control.
                txtTotalScore.DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric68", False))
            End If
        End If
        
        _Compulsion = 0
        Obsession = 0

        Dim yBOCSData As Object = Nothing
        If IsNothing(ConsultationRow) = False Then
            yBOCSData = _consultationRow.GetMemberValue(Me.ConsultationField)
        End If
        ' A missing row, a null field and an empty string are all handled the same way: all ten
        ' radio groups are cleared and both sums stay at 0.
        If IsNothing(yBOCSData) = True OrElse yBOCSData.Equals(String.Empty) Then
            ''we're dealing with an empty note. Set all the text readers to empty.
            For i = 1 To 10
                CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue = Nothing
            Next
        Else
            ''split the string up at the appropriate places.
            Dim values() = _consultationRow.GetMemberValue(Me.ConsultationField).ToString.Split(";"c)
            For i = 1 To 5
                ' An empty part means the item was unanswered, so its radio group is cleared and
                ' it adds nothing to the sum.
                If values(i - 1) = String.Empty Then
                    ''set to unanswered then
                    CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue = Nothing
                Else
                    Obsession += CInt(values(i - 1))
                    ''we have a value so put it in the correct textbox
                    CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue = CInt(values(i - 1))
                End If
            Next
            ''now for Compulsion
            For i = 6 To 10
                If values(i - 1) = String.Empty Then
                    ''set to unanswered then
                    CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue = Nothing
                Else
                    _Compulsion += CInt(values(i - 1))
                    ''we have a value so put it in the correct textbox
                    CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue = CInt(values(i - 1))
                End If
            Next
        End If
        ' Only the two partial sums are written here. The total box already shows CNumeric68
        ' through the binding added above.
        txtObsession.Value = Obsession
        txtCompulsion.Value = _Compulsion
        ' Reattached last, so only changes the user makes from now on are written back.
        AddHandlers()


    End Sub

    ''' <summary>
    ''' All ten controls share one handler because any single change makes it recompute every sum
    ''' and the whole stored string. Pairing this with AddHandlers keeps each control at one
    ''' subscription across repeated loads.
    ''' </summary>
    Private Sub RemoveHandlers()
        RemoveHandler rbYBOCS1.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler rbYBOCS2.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler rbYBOCS3.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler rbYBOCS4.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler rbYBOCS5.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler RbYBOCS6.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler RbYBOCS7.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler RbYBOCS8.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler RbYBOCS9.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        RemoveHandler RbYBOCS10.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
    End Sub
    Private Sub AddHandlers()
        AddHandler rbYBOCS1.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler rbYBOCS2.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler rbYBOCS3.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler rbYBOCS4.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler rbYBOCS5.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler RbYBOCS6.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler RbYBOCS7.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler RbYBOCS8.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler RbYBOCS9.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
        AddHandler RbYBOCS10.ScoreChanged, AddressOf rbYBOCS1_ScoreChanged
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient
        ' The GUID is kept so btnRefresh_Click can query the same client again later.
        _clientGUID = ClientHistoryRow.Client.ClientGUID
        LoadHistoryChart()
    End Sub

    ''' <summary>
    ''' Joins each of the client's appointments to its consultation and plots CNumeric68 against
    ''' AppointmentDate.
    ''' </summary>
    Private Sub LoadHistoryChart()
        Dim dt As DataTable = GetDataTable(String.Format(
    "SELECT Appointments.ClientGUID, Appointments.AppointmentDate, Consultation.CNumeric68 FROM Appointments INNER JOIN Consultation ON Appointments.AppointmentGUID = Consultation.AppointmentGUID WHERE Appointments.ClientGUID = '{0}'",
    _clientGUID))
        ' GetDataTable returns Nothing when the query finds no rows. In that case the existing
        ' series is left untouched.
        If IsNothing(dt) Then
            Exit Sub
        End If
        RemoveEmptyAppointments(dt)

        'Remove existing series before loading new one
        For i As Integer = Me.ChartControl1.Series.Count - 1 To 0 Step -1
            Me.ChartControl1.Series.RemoveAt(i)
        Next i

        Dim series1 = New DevExpress.XtraCharts.Series("Scores", DevExpress.XtraCharts.ViewType.Line)
        Me.ChartControl1.Series.Add(series1)
        series1.DataSource = dt
        ' A DateTime argument scale spaces the points by real time between appointments, not
        ' evenly by row.
        series1.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        series1.ArgumentDataMember = "AppointmentDate"
        series1.ValueScaleType = DevExpress.XtraCharts.ScaleType.Numerical
        series1.ValueDataMembers.AddRange(New String() {"CNumeric68"})
        Dim view1 = TryCast(series1.View, DevExpress.XtraCharts.LineSeriesView)
        ' TryCast gives a LineSeriesView because the series was created with ViewType.Line.
        ' Markers make single-visit points visible.
        view1.MarkerVisibility = DevExpress.Utils.DefaultBoolean.True
    End Sub

    ''' <summary>
    ''' Cleans the table in place. Zero scores become nulls, and rows with no score are dropped,
    ''' except the first row.
    ''' </summary>
    Private Sub RemoveEmptyAppointments(ByVal dt As DataTable)
        Dim numberOfRows = dt.Rows.Count
        ' Walks backwards because Delete on a row added by GetDataTable and not yet accepted takes
        ' it out of the collection at once, which would shift later indexes in a forward loop.
        For i = dt.Rows.Count - 1 To 0 Step -1
            Dim dr = dt.Rows(i)
            For Each col As DataColumn In dt.Columns
                If col.ColumnName.StartsWith("CNumeric") Then

                    If Not IsDBNull(dr(col.ColumnName)) Then
                        ' CInt rounds, so a stored 0.4 also counts as zero here and is cleared.
                        If CInt(dr(col.ColumnName)) = 0 Then
                            dr(col.ColumnName) = DBNull.Value
                        End If
                    End If
                End If
            Next
            ' Row 0 is kept whatever its value, so at least one row stays when the query returned
            ' any. For example, totals 0, 12 and null become null (kept), 12 (kept) and a deleted
            ' row.
            If i = 0 Then
                'dont remove last row
            Else
                If HasNumericValues(dt, dr) = False Then
                    dr.Delete()
                End If
            End If
        Next
        ' Commits the deletions and null assignments so the chart binds to the final rows only.
        dt.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Returns True only if CNumeric68 holds a non-zero value. Other columns that begin with
    ''' "CNumeric" are skipped because of the exact "CNumeric68" prefix test.
    ''' </summary>
    Private Function HasNumericValues(ByVal dt As DataTable, ByVal theRow As DataRow) As Boolean
        For Each col As DataColumn In dt.Columns
            If col.ColumnName.StartsWith("CNumeric68") And Not theRow("CNumeric68") Is DBNull.Value Then
                If CInt(theRow(col.ColumnName)) = 0 Then
                Else
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The row being edited. It is set in LoadConsultation and written directly by
    ''' rbYBOCS1_ScoreChanged.
    ''' </summary>
    Dim _consultationRow As Consultation
    ''' <summary>
    ''' Rebuilds everything from the ten radio groups at each change. It makes the stored string
    ''' (ten values, each followed by a semicolon), both partial sums and the total.
    ''' </summary>
    Private Sub rbYBOCS1_ScoreChanged()
        _total = 0
        Obsession = 0
        _Compulsion = 0
        Dim strTemp As New Text.StringBuilder
        For i = 1 To 5
            ' Converting an unanswered group (Nothing) to Integer gives 0, so a blank item is
            ' stored as "0". For example, answers 2,3,1,0,blank,4,4,2,1,0 store
            ' "2;3;1;0;0;4;4;2;1;0;" with Obsession 6, Compulsion 11 and total 17.
            Dim temp As Integer = CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue
            _total += temp
            Obsession += temp
            strTemp.Append(temp.ToString)
            strTemp.Append(";")
        Next
        For i = 6 To 10
            Dim temp As Integer = CType(Me.LayoutControl1.Controls("rbYBOCS" & i), rbYBOCS).RadioGroup1.EditValue
            _total += temp
            _Compulsion += temp
            strTemp.Append(temp.ToString)
            strTemp.Append(";")
        Next

        Dim blankText As String = ";;;;;"
        If strTemp.ToString = blankText Then
            Me._consultationRow.CText47 = Nothing
        Else
            ' Writing the row property does not go through the bound editors, which is why the
            ' bindings are re-read below.
            Me._consultationRow.CText47 = strTemp.ToString
        End If
        If _total = 0 Then
            Me._consultationRow.CNumeric68 = 0
        Else
            Me._consultationRow.CNumeric68 = _total
        End If
        ' Updates the two partial-sum boxes, which are not bound to any row field.
        txtObsession.Value = Obsession
        txtCompulsion.Value = _Compulsion
        If txtCYBOCSScores.DataBindings.Count > 0 Then
            ' ReadValue pulls the just-written row values back into the bound text boxes so they
            ' show the new string and total.
            txtCYBOCSScores.DataBindings(0).ReadValue()
        End If
        If Me.txtTotalScore.DataBindings.Count > 0 Then
            Me.txtTotalScore.DataBindings(0).ReadValue()
        End If
    End Sub

    ''' <summary>
    ''' Hides the print and refresh buttons so they don't appear in the printed layout. The Finally
    ''' block restores their earlier visibility even if the preview fails.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim tOriginalButtonVisibility = Me.btnPrintLayoutItem.Visibility
        Dim tOriginalRefreshButtonVisibility = Me.btnRefreshLayoutItem.Visibility
        Try
            Me.btnPrintLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.btnRefreshLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Dim ControlBasePrinting = New ControlBasePrinting(Me.LayoutControl1)
            ' A default Date means no consultation row has supplied an appointment date, so the
            ' page is titled as a history printout.
            If _appointmentDate.Equals(New Date) Then
                ControlBasePrinting.PrintHeader = "YBOCS History"
            Else
                ControlBasePrinting.PrintHeader = "YBOCS" & _clientName & " - " & _appointmentDate.ToShortDateString
            End If

            ControlBasePrinting.PrintPreview()

        Catch ex As Exception
            ' Print errors are shown to the user and not passed on to the caller.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "YBOCS btnPrint_Click")
        Finally
            Me.btnPrintLayoutItem.Visibility = tOriginalButtonVisibility
            Me.btnRefreshLayoutItem.Visibility = tOriginalRefreshButtonVisibility
        End Try
    End Sub

    ''' <summary>
    ''' Clearing and then restoring the selected tab makes the tab group apply the selection again
    ''' after the layout's enabled state changes.
    ''' </summary>
    Private Sub LayoutControl1_EnabledChanged(sender As Object, e As EventArgs) Handles LayoutControl1.EnabledChanged
        Dim currentTab = Me.TabbedControlGroup1.SelectedTabPage
        Me.TabbedControlGroup1.SelectedTabPage = Nothing
        Me.TabbedControlGroup1.SelectedTabPage = currentTab
    End Sub

    ''' <summary>
    ''' Holds the row member name for the stored score string. LoadControl sets it to "CText47", and
    ''' LoadConsultation reads it through GetMemberValue.
    ''' </summary>
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField

    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName

    Public Property Title As String Implements IPracticeControl.Title

    ''' <summary>
    ''' Re-runs the query for the client from the last LoadClient, so scores saved since then
    ''' appear.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadHistoryChart()
    End Sub

    ''' <summary>
    ''' Score changes are already written into the consultation row as they happen, so this method
    ''' does no further work.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
        'no save implemented
    End Sub

    ''' <summary>
    ''' Builds a DataTable from the reader by hand. The table is created on the first row, with its
    ''' columns taken from the reader's schema, so a query with no rows returns Nothing and not an
    ''' empty table.
    ''' </summary>
    Public Function GetDataTable(ByVal strSQL As String) As System.Data.DataTable
        Dim myCommand As System.Data.IDbCommand = CalteBex.Config.getDBCommand
        Dim myReader As System.Data.IDataReader
        Dim dt As System.Data.DataTable = Nothing
        Try
            With myCommand
                .CommandText = strSQL
                ' The connection opened here is closed in the Finally block whether reading
                ' succeeds or throws.
                .Connection.Open()
                myReader = .ExecuteReader()
                While myReader.Read
                    If dt Is Nothing Then

                        ' Initialize the datatable to hold results
                        ' Need to load column info
                        dt = New System.Data.DataTable("Table1")

                        ' Create column definitions
                        Dim schemaTable As System.Data.DataTable = myReader.GetSchemaTable()
                        For Each dr As System.Data.DataRow In schemaTable.Rows
                            ' Column types come from the schema's DataType name through
                            ' Type.GetType, and column names are trimmed.
                            dt.Columns.Add(Trim(dr("ColumnName").ToString), System.Type.GetType(dr("DataType").ToString))
                        Next

                    End If

                    Dim drNew As System.Data.DataRow = dt.NewRow

                    ' Based on examples on the Internet function has an overload that accepts
                    ' a buffer that defaults to 0 should be faster because optimized for 
                    ' native types
                    Dim myTypes(dt.Columns.Count - 1) As Object
                    ' GetValues fills the array in column order, which matches the columns created
                    ' from the same schema. The array then becomes the new row's values.
                    myReader.GetValues(myTypes)
                    drNew.ItemArray = myTypes
                    dt.Rows.Add(drNew)
                End While

            End With
        Finally
            myCommand.Connection.Close()
        End Try
        Return dt
    End Function


    ''' <summary>
    ''' After the designer setup, the constructor sets each radio item's caption and draws the score
    ''' reference lines on the chart. Items whose caption isn't set here keep their designer text.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim radio1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup = rbYBOCS1.RadioGroup1.Properties
        ' Index n of each radio group is the caption for a score of n, the same value
        ' LoadConsultation sets as EditValue.
        radio1.Items(0).Description() = "0 hr/day"
        radio1.Items(1).Description() = "0-1 hr/day"
        radio1.Items(2).Description() = "1-3 hr/day"
        radio1.Items(3).Description() = "3-8 hr/day"
        radio1.Items(4).Description() = "> 8 hr/day"
        radio1 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        Dim radio2 As RepositoryItemRadioGroup = rbYBOCS2.RadioGroup1.Properties
        radio2.Items(2).Description() = "2 - Definite but manageable"
        radio2.Items(3).Description() = "3 - Substantial Impairment"
        radio2.Items(4).Description() = "4 - Incapacitating"
        radio2 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        Dim radio3 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup = rbYBOCS3.RadioGroup1.Properties
        radio3.Items(1).Description() = "1 - Little"
        radio3.Items(2).Description() = "2 - Moderate but manageable"
        radio3.Items(3).Description() = "3 - Severe"
        radio3.Items(4).Description() = "4 - Near constant, disabling"
        radio3 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio4 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup = rbYBOCS4.RadioGroup1.Properties
        radio4.Items(0).Description() = "0 - Always resists"
        radio4.Items(1).Description() = "1 - Much resistance"
        radio4.Items(2).Description() = "2 - Some resistance"
        radio4.Items(3).Description() = "3 - Often yields"
        radio4.Items(4).Description() = "4 - Completely yields"
        radio4 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio5 As RepositoryItemRadioGroup = rbYBOCS5.RadioGroup1.Properties
        radio5.Items(0).Description() = "0 - Complete control"
        radio5.Items(1).Description() = "1 - Much control"
        radio5.Items(2).Description() = "2 - Some control"
        radio5.Items(3).Description() = "3 - Little control"
        radio5.Items(4).Description() = "4 - No control"
        radio5 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio6 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup = RbYBOCS6.RadioGroup1.Properties
        ' Items 6 to 10 reuse the captions of items 1, 4, 3, 5 and 2 respectively (item 8's value
        ' 1 reads "Mild" where item 3's reads "Little"). The order of the blocks below doesn't
        ' affect the result.
        radio6.Items(0).Description() = "0 hr/day"
        radio6.Items(1).Description() = "0-1 hr/day"
        radio6.Items(2).Description() = "1-3 hr/day"
        radio6.Items(3).Description() = "3-8 hr/day"
        radio6.Items(4).Description() = "> 8 hr/day"
        radio6 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio10 As RepositoryItemRadioGroup = RbYBOCS10.RadioGroup1.Properties
        radio10.Items(2).Description() = "2 - Definite but manageable"
        radio10.Items(3).Description() = "3 - Substantial Impairment"
        radio10.Items(4).Description() = "4 - Incapacitating"
        radio10 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio8 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup = RbYBOCS8.RadioGroup1.Properties
        radio8.Items(1).Description() = "1 - Mild"
        radio8.Items(2).Description() = "2 - Moderate but manageable"
        radio8.Items(3).Description() = "3 - Severe"
        radio8.Items(4).Description() = "4 - Near constant, disabling"
        radio8 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio7 As RepositoryItemRadioGroup = RbYBOCS7.RadioGroup1.Properties
        radio7.Items(0).Description() = "0 - Always resists"
        radio7.Items(1).Description() = "1 - Much resistance"
        radio7.Items(2).Description() = "2 - Some resistance"
        radio7.Items(3).Description() = "3 - Often yields"
        radio7.Items(4).Description() = "4 - Completely yields"
        radio7 = Nothing
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim radio9 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup = RbYBOCS9.RadioGroup1.Properties
        radio9.Items(0).Description() = "0 - Complete control"
        radio9.Items(1).Description() = "1 - Much control"
        radio9.Items(2).Description() = "2 - Some control"
        radio9.Items(3).Description() = "3 - Little control"
        radio9.Items(4).Description() = "4 - No control"
        radio9 = Nothing

        ' The dashed horizontal lines added below sit on the same Y axis as the totals plotted in
        ' LoadHistoryChart. They are drawn behind the series and left out of the legend.
        Dim diagram As DevExpress.XtraCharts.XYDiagram = ChartControl1.Diagram

#Region "7 Subclinical"
        ' Declare a constant line.
        Dim constantLine1 As New DevExpress.XtraCharts.ConstantLine("Constant Line 1")
        diagram.AxisY.ConstantLines.Add(constantLine1)
        ' Each line's AxisValue is in the same units as CNumeric68, the sum of the ten item
        ' scores.
        constantLine1.AxisValue = 7
        constantLine1.Visible = True
        constantLine1.ShowInLegend = False
        constantLine1.ShowBehind = True
        constantLine1.Title.Visible = True
        constantLine1.Title.Text = "Subclinical"
        constantLine1.Title.TextColor = System.Drawing.Color.RosyBrown
        constantLine1.Title.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.False
        constantLine1.Title.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        constantLine1.Title.ShowBelowLine = True
        constantLine1.Title.Alignment = DevExpress.XtraCharts.ConstantLineTitleAlignment.Far
        constantLine1.Color = System.Drawing.Color.RosyBrown
        constantLine1.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dash
        constantLine1.LineStyle.Thickness = 1

#End Region
#Region "15 Mild"
        ' Declare a constant line.
        Dim constantLine2 As New DevExpress.XtraCharts.ConstantLine("Constant Line 2")
        diagram.AxisY.ConstantLines.Add(constantLine2)
        constantLine2.AxisValue = 15
        constantLine2.Visible = True
        constantLine2.ShowInLegend = False
        constantLine2.ShowBehind = True
        constantLine2.Title.Visible = True
        constantLine2.Title.Text = "Mild"
        constantLine2.Title.TextColor = System.Drawing.Color.DarkViolet
        constantLine2.Title.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.False
        constantLine2.Title.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        constantLine2.Title.ShowBelowLine = True
        constantLine2.Title.Alignment = DevExpress.XtraCharts.ConstantLineTitleAlignment.Far
        constantLine2.Color = System.Drawing.Color.DarkViolet
        constantLine2.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dash
        constantLine2.LineStyle.Thickness = 1
#End Region
#Region "23 Moderate"
        ' Declare a constant line.
        Dim constantLine3 As New DevExpress.XtraCharts.ConstantLine("Constant Line 3")
        diagram.AxisY.ConstantLines.Add(constantLine3)
        constantLine3.AxisValue = 23
        constantLine3.Visible = True
        constantLine3.ShowInLegend = False
        constantLine3.ShowBehind = True
        constantLine3.Title.Visible = True
        constantLine3.Title.Text = "Moderate"
        constantLine3.Title.TextColor = System.Drawing.Color.DeepPink
        constantLine3.Title.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.False
        constantLine3.Title.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        constantLine3.Title.ShowBelowLine = True
        constantLine3.Title.Alignment = DevExpress.XtraCharts.ConstantLineTitleAlignment.Far
        constantLine3.Color = System.Drawing.Color.DeepPink
        constantLine3.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dash
        constantLine3.LineStyle.Thickness = 1
#End Region
#Region "31 Severe"
        ' Declare a constant line.
        Dim constantLine4 As New DevExpress.XtraCharts.ConstantLine("Constant Line 4")
        diagram.AxisY.ConstantLines.Add(constantLine4)
        constantLine4.AxisValue = 31
        constantLine4.Visible = True
        constantLine4.ShowInLegend = False
        constantLine4.ShowBehind = True
        constantLine4.Title.Visible = True
        constantLine4.Title.Text = "Severe"
        constantLine4.Title.TextColor = System.Drawing.Color.DarkSeaGreen
        constantLine4.Title.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.False
        constantLine4.Title.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        constantLine4.Title.ShowBelowLine = True
        constantLine4.Title.Alignment = DevExpress.XtraCharts.ConstantLineTitleAlignment.Far
        constantLine4.Color = System.Drawing.Color.DarkSeaGreen
        constantLine4.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dash
        constantLine4.LineStyle.Thickness = 1
#End Region
#Region "40 Extreme"
        ' Declare a constant line.
        Dim constantLine5 As New DevExpress.XtraCharts.ConstantLine("Constant Line 5")
        diagram.AxisY.ConstantLines.Add(constantLine5)
        constantLine5.AxisValue = 40
        constantLine5.Visible = True
        constantLine5.ShowInLegend = False
        constantLine5.ShowBehind = True
        constantLine5.Title.Visible = True
        constantLine5.Title.Text = "Extreme"
        constantLine5.Title.TextColor = System.Drawing.Color.YellowGreen
        constantLine5.Title.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.False
        constantLine5.Title.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        constantLine5.Title.ShowBelowLine = True
        constantLine5.Title.Alignment = DevExpress.XtraCharts.ConstantLineTitleAlignment.Far
        constantLine5.Color = System.Drawing.Color.YellowGreen
        constantLine5.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dash
        constantLine5.LineStyle.Thickness = 1
#End Region

    End Sub


    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim jpegStream As New System.IO.MemoryStream()
        Try
            ' The chart is rendered as PNG into memory and never written to disk.
            Me.ChartControl1.ExportToImage(jpegStream, System.Drawing.Imaging.ImageFormat.Png)

            ' Rewinds the stream because ExportToImage leaves the position at the end, and Bitmap
            ' reads from the current position.
            jpegStream.Seek(0, IO.SeekOrigin.Begin)

            Dim bmp As New Bitmap(jpegStream)
            Clipboard.SetImage(bmp)

            DevExpress.XtraEditors.XtraMessageBox.Show("Chart Image copied to clipboard", "Chart Copied", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The stream is closed in Finally even if the export or the clipboard call throws.
            jpegStream.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Left empty. The history chart is built only through the single-argument LoadClient.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
