' Provides a ten-item scoring panel that sits inside a client form's layout, along with a line
' chart of the client's past totals. LoadControl registers the control with the host layout.
' LoadConsultation binds two text boxes to the consultation fields CText46 and CNumeric67, and
' rebuilds the ten radio answers from the semicolon-separated string in CText46. Every answer
' change runs rbCYBOCS1_ScoreChanged. It sums items 1–5 as obsession and items 6–10 as compulsion,
' then writes the string and the total back to the row. LoadClient stores the client GUID and
' charts every stored total against the appointment date, over threshold lines that the
' constructor sets up.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports vellaLix.Data
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports DevExpress.XtraCharts
Imports System.Text
Imports System.IO

''' <summary>
''' A user control that the host form drives through IPracticeControl: LoadControl first, then
''' LoadConsultation and LoadClient for each record shown.
''' </summary>
Public Class CYBOCS
    Implements IPracticeControl
#Region " Public Members "
    ''' <summary>
    ''' The form's layout control, kept from LoadControl so this control can add its own item to it.
    ''' </summary>
    Dim hostLayout As LayoutControl
    ''' <summary>
    ''' Used only to build the print preview header.
    ''' </summary>
    Dim _clientName As String
    ''' <summary>
    ''' Set by LoadClient and used by the history query, including when the refresh button is
    ''' clicked.
    ''' </summary>
    Dim _clientGUID As Guid
    ''' <summary>
    ''' Holds Date.MinValue until a non-null consultation row is loaded. A later load with Nothing
    ''' keeps the previous date. btnPrint_Click picks its header from this value.
    ''' </summary>
    Dim _appointmentDate As Date
    ''' <summary>
    ''' Sum of items 1–5, rebuilt on every load and every answer change.
    ''' </summary>
    Dim _obsession As Integer
    ''' <summary>
    ''' Sum of items 6–10, rebuilt the same way as the obsession sum.
    ''' </summary>
    Dim _compulsion As Integer
    Dim _total As Integer

    Public Property Obsession() As Integer
        Get
            Return _obsession
        End Get
        Set(ByVal Value As Integer)
            _obsession = Value
        End Set
    End Property

    Public Property Compulsion() As Integer
        Get
            Return _compulsion
        End Get
        Set(ByVal Value As Integer)
            _compulsion = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter also pushes the value into txtTotalScore. rbCYBOCS1_ScoreChanged writes _total
    ''' directly, so it does not go through this path.
    ''' </summary>
    Public Property Total() As Integer
        Get
            Return _total
        End Get
        Set(ByVal Value As Integer)
            _total = Value
            Me.txtTotalScore.EditValue = _total
        End Set
    End Property

#End Region

#Region " LoadConsultation "
    ''' <summary>
    ''' The row currently being edited. Both the data bindings and the score handler write through
    ''' this reference.
    ''' </summary>
    Dim _consultationRow As Consultation

    ''' <summary>
    ''' Wraps this control in a new layout item named CYBOCSLayoutItem. The item is placed among the
    ''' host's hidden items rather than in a visible group.
    ''' </summary>
    Public Sub LoadControl(ByVal ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        ' this gives the UC access to the layout control on the form 
        hostLayout = ClientLayoutControl
        ' Here is an example: the policy we have is to set the default name of every 
        ' chief complaint User Control text field to CText. 
        ' All default named Text fields begin with CText and so on and we use those in our code. 
        ' to hide a default layout control item for the Text/Notes control
        With hostLayout.Items
            ' Hides the default item for CText46 from the customization form. This control edits
            ' that field itself, through its ten answers.
            If Not IsNothing(.FindByName("CText46")) Then .FindByName("CText46").ShowInCustomizationForm = False
        End With
        ' To make the custom control visible within the client form, we must supply a visible container within 
        ' the host container to show it. 

        Dim li As New LayoutControlItem
        li.Name = "CYBOCSLayoutItem"
        ' The item is registered as hidden first; its control and captions are filled in
        ' afterwards.
        hostLayout.HiddenItems.AddRange(New LayoutControlItem() {li})

        li.Control = Me
        li.Text = "CYBOCSLayoutItem"
        li.TextVisible = False
        li.CustomizationFormText = "CYBOCSLayoutItem"
    End Sub
    ''' <summary>
    ''' Rebinds to a new consultation row and restores the answer controls from it. The handlers are
    ''' detached for the whole load, so setting answers here cannot start a recalculation that
    ''' writes back to the row.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        If Not IsNothing(ConsultationRow) Then
            ' The appointment date is looked up only when a row is supplied; otherwise the earlier
            ' value stays.
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If
        RemoveHandlers()
        Me._consultationRow = ConsultationRow
        ' Clean up old bindings
        If Me.txtCYBOCSScores.DataBindings.Count > 0 Then Me.txtCYBOCSScores.DataBindings.RemoveAt(0)
        If Me.txtTotalScore.DataBindings.Count > 0 Then Me.txtTotalScore.DataBindings.RemoveAt(0)
        ' Set up new bindings 
        If Not IsNothing(ConsultationRow) Then
            ' Bindings are only created for a real row. With Nothing both boxes stay unbound, and
            ' the ReadValue calls in the score handler skip them.
            If Me.txtCYBOCSScores.DataBindings.Count = 0 Then _
                Me.txtCYBOCSScores.DataBindings.Add(New Binding("EditValue", Me._consultationRow, "CText46", False))
            If Me.txtTotalScore.DataBindings.Count = 0 Then _
                Me.txtTotalScore.DataBindings.Add(New Binding("EditValue", Me._consultationRow, "CNumeric67", False))
        End If
        ' read values from db to interface
        ' Set defaults
        _compulsion = 0
        _obsession = 0
        ' A missing row or an empty score string clears all ten answers, and both sums stay 0.
        If IsNothing(Me._consultationRow) OrElse Me._consultationRow.CText46 = String.Empty Then
            Dim i As Integer
            For i = 1 To 10
                CType(LayoutControl1.Controls("rbCYBOCS" & i), rbYBOCS).RadioGroup1.EditValue = Nothing
            Next
        Else
            Dim s() As String
            ' The string has the form the score handler writes: ten values, each followed by ';'.
            ' Splitting it gives eleven parts with an empty last part, and the code reads only
            ' parts 0–9. A string with fewer than ten parts would fail on the index.
            s = Me._consultationRow.CText46.Split(CChar(";"))
            ' set control & set totals
            Dim y As Integer
            For y = 1 To 5
                ' An empty part leaves that item unselected and adds nothing to the obsession sum.
                If s(y - 1) = String.Empty Then
                    CType(LayoutControl1.Controls("rbCYBOCS" & y), rbYBOCS).RadioGroup1.EditValue = Nothing
                Else
                    ' Example: "1;2;0;3;4;2;2;2;2;2;" gives obsession 1+2+0+3+4 = 10 and
                    ' compulsion 2×5 = 10.
                    _obsession += CInt(s(y - 1))
                    CType(LayoutControl1.Controls("rbCYBOCS" & y), rbYBOCS).RadioGroup1.EditValue = CInt(s(y - 1))
                End If

            Next
            Dim j As Integer
            For j = 6 To 10
                If s(j - 1) = String.Empty Then
                    CType(LayoutControl1.Controls("rbCYBOCS" & j), rbYBOCS).RadioGroup1.EditValue = Nothing
                Else
                    _compulsion += CInt(s(j - 1))
                    CType(LayoutControl1.Controls("rbCYBOCS" & j), rbYBOCS).RadioGroup1.EditValue = CInt(s(j - 1))
                End If
            Next
        End If
        ' Only the two subtotal boxes are set here. The total box gets its value from its binding
        ' to CNumeric67.
        txtObsession.Value = _obsession
        txtCompulsion.Value = _compulsion
        AddHandlers()
    End Sub
    ''' <summary>
    ''' All ten answer controls share one handler. Removing a handler that was never added does
    ''' nothing, so the first load needs no special case.
    ''' </summary>
    Private Sub RemoveHandlers()
        RemoveHandler Me.rbCYBOCS1.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS2.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS3.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS4.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS5.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS6.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS7.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS8.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS9.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        RemoveHandler Me.rbCYBOCS10.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
    End Sub
    ''' <summary>
    ''' Paired with RemoveHandlers so that each control holds exactly one subscription after a load.
    ''' Without the removal, repeated loads would run the recalculation several times per change.
    ''' </summary>
    Private Sub AddHandlers()
        AddHandler Me.rbCYBOCS1.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS2.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS3.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS4.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS5.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS6.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS7.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS8.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS9.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
        AddHandler Me.rbCYBOCS10.ScoreChanged, AddressOf Me.rbCYBOCS1_ScoreChanged
    End Sub
#End Region
#Region " LoadClient "
    ''' <summary>
    ''' Requires ClientHistoryRow and its Client to be non-null; it reads the GUID from them and
    ''' redraws the chart.
    ''' </summary>
    Public Overloads Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient
        _clientGUID = ClientHistoryRow.Client.ClientGUID
        LoadHistoryChart()
    End Sub
    ''' <summary>
    ''' Fetches the date and stored total of every consultation for the client, then rebuilds a
    ''' single line series from the result.
    ''' </summary>
    Private Sub LoadHistoryChart()
        Dim dt As DataTable
        dt = GetDataTable(String.Format("SELECT Appointments.ClientGUID, Appointments.AppointmentDate, Consultation.CNumeric67 FROM Appointments INNER JOIN Consultation ON Appointments.AppointmentGUID = Consultation.AppointmentGUID WHERE Appointments.ClientGUID = '{0}'", _clientGUID))
        ' GetDataTable returns Nothing when the query finds no rows. In that case the chart keeps
        ' whatever series it already had.
        If IsNothing(dt) Then Exit Sub
        RemoveEmptyAppointments(dt)
        ' Remove series
        Dim intCount As Integer
        ' Removes series from the end backwards so that the remaining indexes stay valid while the
        ' collection shrinks.
        For intCount = ChartControl1.Series.Count - 1 To 0 Step -1
            ChartControl1.Series.RemoveAt(intCount)
        Next
        ' Create a line series
        Dim lineview As DevExpress.XtraCharts.Series
        lineview = New DevExpress.XtraCharts.Series("Scores", DevExpress.XtraCharts.ViewType.Line)
        ChartControl1.Series.Add(lineview)
        ChartControl1.Legend.Visibility = DefaultBoolean.True
        ' map form datasources to series
        lineview.DataSource = dt
        With lineview
            .ArgumentScaleType = ScaleType.DateTime
            .ArgumentDataMember = "AppointmentDate"
            .ValueScaleType = ScaleType.Numerical
            .ValueDataMembers.AddRange(New String() {"CNumeric67"})
            ' A series created with ViewType.Line carries a LineSeriesView, so this cast yields
            ' the view whose markers are switched on.
            Dim seriesView As LineSeriesView = TryCast(.View, LineSeriesView)
            seriesView.MarkerVisibility = DefaultBoolean.True
        End With
    End Sub
    ''' <summary>
    ''' Treats a zero in any CNumeric column as missing, then drops rows that are left without a
    ''' total. The result is that appointments with no score add no points to the chart.
    ''' </summary>
    Private Sub RemoveEmptyAppointments(ByVal dt As DataTable)
        Dim c As Integer = dt.Rows.Count
        Dim j As Integer
        Dim dr As DataRow
        ' Walks from the last row to the first so that deleting a row does not shift the indexes
        ' still to be visited.
        For j = dt.Rows.Count - 1 To 0 Step -1
            dr = dt.Rows(j)
            For Each dc As DataColumn In dt.Columns
                If dc.ColumnName.StartsWith("CNumeric") Then
                    If Not IsDBNull(dr.Item(dc.ColumnName)) AndAlso CInt(dr.Item(dc.ColumnName)) = 0 Then
                        dr.Item(dc.ColumnName) = DBNull.Value
                    End If
                End If
            Next
            ' Row 0 is never deleted. Every other row is removed when its CNumeric67 is null.
            If j <> 0 Then If Not HasNumericValues(dt, dr) Then dr.Delete()
        Next
        ' Commits the deletions, so the chart sees only the rows that remain.
        dt.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Returns True only when the row's CNumeric67 value is non-null and nonzero. After the
    ''' zero-to-null pass in RemoveEmptyAppointments, this is the same as the value being non-null.
    ''' </summary>
    Private Function HasNumericValues(ByVal dt As DataTable, ByVal theRow As DataRow) As Boolean
        For Each dc As DataColumn In dt.Columns
            If dc.ColumnName.StartsWith("CNumeric67") And Not theRow.Item("CNumeric67") Is DBNull.Value Then
                If CInt(theRow.Item(dc.ColumnName)) <> 0 Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

#End Region
    ''' <summary>
    ''' Rebuilds all three sums from the ten controls on any single change rather than adjusting by
    ''' the difference. An unselected item converts to 0 through CInt. Example: items 1–5 at 2 and
    ''' items 6–10 at 3 give obsession 10, compulsion 15, total 25, and the string
    ''' "2;2;2;2;2;3;3;3;3;3;". Requires a loaded consultation row, because the row is written
    ''' unconditionally.
    ''' </summary>
    Private Sub rbCYBOCS1_ScoreChanged()
        _total = 0
        _obsession = 0
        _compulsion = 0
        Dim sb As New StringBuilder
        Dim val As Integer
        Dim empty As String
        Dim i As Integer

        For i = 1 To 5
            val = CInt(CType(LayoutControl1.Controls("rbCYBOCS" & i), rbYBOCS).RadioGroup1.EditValue)
            _total += val
            _obsession += val
            sb.Append(val.ToString)
            sb.Append(";")
        Next
        For i = 6 To 10
            val = CInt(CType(LayoutControl1.Controls("rbCYBOCS" & i), rbYBOCS).RadioGroup1.EditValue)
            _total += val
            _compulsion += val
            sb.Append(val.ToString)
            sb.Append(";")
        Next
        ' Write the value to the consultation field
        empty = ";;;;;;;;;;"
        ' When the built string equals ten bare separators, the field is stored as Nothing
        ' instead.
        If sb.ToString = empty Then
            _consultationRow.CText46 = Nothing
        Else
            _consultationRow.CText46 = sb.ToString
        End If
        ' A zero total is stored as an explicit Decimal zero. The history chart later treats that
        ' zero as missing.
        If _total = 0 Then
            _consultationRow.CNumeric67 = Decimal.Zero
        Else
            _consultationRow.CNumeric67 = _total
        End If
        txtObsession.Value = _obsession
        txtCompulsion.Value = _compulsion
        ' The row was changed in code rather than through the boxes, so each binding rereads its
        ' source to show the new string and total.
        If Me.txtCYBOCSScores.DataBindings.Count > 0 Then Me.txtCYBOCSScores.DataBindings(0).ReadValue()
        If Me.txtTotalScore.DataBindings.Count > 0 Then Me.txtTotalScore.DataBindings(0).ReadValue()

    End Sub

#Region "  Printing "
    ''' <summary>
    ''' Hides the print and refresh buttons so they do not appear in the preview. The saved
    ''' visibility is restored in Finally, so the buttons come back even when the preview throws.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim printLayoutVisiblity, refreshLayoutVisible As DevExpress.XtraLayout.Utils.LayoutVisibility
        printLayoutVisiblity = Me.btnPrintLayoutItem.Visibility
        refreshLayoutVisible = Me.btnRefreshLayoutItem.Visibility
        Try
            ' hide print and refresh buttons for print preview
            Me.btnPrintLayoutItem.Visibility = LayoutVisibility.Never
            Me.btnRefreshLayoutItem.Visibility = LayoutVisibility.Never
            Dim printhelper As New ControlBasePrinting(Me.LayoutControl1)
            ' Set a print header 
            If Date.MinValue.Equals(_appointmentDate) Then
                printhelper.PrintHeader = "CY-BOCS History"
            Else
                printhelper.PrintHeader = "CY-BOCS" & _clientName & " - " & _appointmentDate.ToShortDateString
            End If
            printhelper.PrintPreview()
        Catch ex As Exception
            ' Errors from building the preview are shown to the user rather than passed on.
            XtraMessageBox.Show(ex.Message, "CYBOCS btnPrint_click")
        Finally
            Me.btnPrintLayoutItem.Visibility = printLayoutVisiblity
            Me.btnRefreshLayoutItem.Visibility = refreshLayoutVisible
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Clearing and then restoring the selected tab page forces the tabbed group to redraw once the
    ''' layout becomes enabled.
    ''' </summary>
    Private Sub LayoutControl1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LayoutControl1.EnabledChanged
        ' Refresh the layout drawing when Layout content is revealed 
        ' see http://www.devexpress.com/Support/Center/Question/Details/Q563204
        Dim selectedGroup As LayoutGroup
        selectedGroup = TabbedControlGroup1.SelectedTabPage  ' Store selected tab page 
        TabbedControlGroup1.SelectedTabPage = Nothing ' clear current selection
        TabbedControlGroup1.SelectedTabPage = selectedGroup ' reselect stored tab page 
    End Sub

#Region "Standard Members"
    ''' <summary>
    ''' Plain storage required by IPracticeControl; nothing in this class reads it.
    ''' </summary>
    Public Property ConsultationField() As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(ByVal value As String)
            _consultationField = value
        End Set
    End Property
    Dim _consultationField As String

    ''' <summary>
    ''' Plain storage for the interface; this class names its own layout item in LoadControl.
    ''' </summary>
    Public Property LayoutItemName() As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(ByVal value As String)
            _layoutItemName = value
        End Set
    End Property
    Dim _layoutItemName As String

    ''' <summary>
    ''' Plain storage for the interface title.
    ''' </summary>
    Public Property Title() As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property
    Dim _title As String

#End Region

    ''' <summary>
    ''' Re-runs the history query with the GUID stored by LoadClient, so totals saved since then
    ''' appear on the chart.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadHistoryChart()
    End Sub


    ''' <summary>
    ''' Has no body. The consultation row is updated directly by rbCYBOCS1_ScoreChanged as each
    ''' answer changes.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
    End Sub

    ''' <summary>
    ''' Runs the SQL text and copies the reader into a table named Table1. The columns are built
    ''' from the reader's schema only when the first row arrives, so a query with no rows returns
    ''' Nothing rather than an empty table.
    ''' </summary>
    Public Function GetDataTable(ByVal strSQL As String) As DataTable
        Dim cmd As IDbCommand = CalteBex.Config.getDBCommand()
        Dim dr As IDataReader
        Dim dt As DataTable = Nothing

        Try
            With cmd
                .CommandText = strSQL
                ' The connection is opened here and closed in Finally, whether reading succeeds or
                ' throws.
                .Connection.Open()
                dr = .ExecuteReader()
                While dr.Read()
                    If dt Is Nothing Then
                        dt = New DataTable("Table1")
                        Dim st As DataTable = dr.GetSchemaTable
                        For Each r As DataRow In st.Rows
                            ' Each column's type is resolved from the schema's DataType name, so
                            ' the table keeps the database types for the chart's date and numeric
                            ' scales.
                            dt.Columns.Add(Trim(r.Item("ColumnName").ToString), Type.GetType(r.Item("DataType").ToString))
                        Next
                    End If
                    Dim row As DataRow = dt.NewRow
                    ' A VB array bound is the last index, so Count − 1 gives one slot per column
                    ' for GetValues.
                    Dim values(dt.Columns.Count - 1) As Object
                    dr.GetValues(values)
                    row.ItemArray = values
                    dt.Rows.Add(row)
                End While
            End With
        Finally
            cmd.Connection.Close()
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Replaces the captions on items 5 and 10 with wording about degree of control. It then adds
    ''' five dashed threshold lines to the chart's Y axis at 7, 15, 23, 31 and 40, titled
    ''' Subclinical, Mild, Moderate, Severe and Extreme.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Dim rd As RepositoryItemRadioGroup = rbCYBOCS5.RadioGroup1.Properties
        rd.Items(0).Description = "0 - Complete Control"
        rd.Items(1).Description = "1 - Much Control"
        rd.Items(2).Description = "2 - Moderate Control"
        rd.Items(3).Description = "3 - Little Control"
        rd.Items(4).Description = "4 - No Control"
        rd = Nothing
        Dim rd2 As RepositoryItemRadioGroup = rbCYBOCS10.RadioGroup1.Properties
        rd2.Items(0).Description = "0 - Complete Control"
        rd2.Items(1).Description = "1 - Much Control"
        rd2.Items(2).Description = "2 - Moderate Control"
        rd2.Items(3).Description = "3 - Little Control"
        rd2.Items(4).Description = "4 - No Control"
        rd2 = Nothing

        ' The chart is built as an XY diagram, which is what makes this cast and the Y-axis
        ' constant lines possible.
        Dim diagram As XYDiagram = CType(Me.ChartControl1.Diagram, XYDiagram)
        ' Add a constant line to Chart Y axis
        Dim constLine1 As New ConstantLine("Constant Line 1")

        ' The line is added to the axis first and configured afterwards; its settings still take
        ' effect because it is the same object.
        diagram.AxisY.ConstantLines.Add(constLine1)
        ' Specify the line's value 
        constLine1.AxisValue = 7
        ' Choose the line's appearance
        constLine1.Visible = True
        ' Threshold lines stay out of the legend, so the legend lists only the Scores series.
        constLine1.ShowInLegend = False
        ' Drawn behind the series so the score line and its markers stay on top.
        constLine1.ShowBehind = True
        constLine1.Title.Visible = True
        constLine1.Title.Text = "Subclinical"
        constLine1.Title.TextColor = Color.RosyBrown
        constLine1.Title.EnableAntialiasing = DefaultBoolean.False
        constLine1.Title.Font = New System.Drawing.Font("Tahoma", 10, FontStyle.Bold)
        ' Titles sit below their lines and at the far end of the axis, so they clear the plotted
        ' points near the start.
        constLine1.Title.ShowBelowLine = True
        constLine1.Title.Alignment = ConstantLineTitleAlignment.Far
        constLine1.Color = Color.RosyBrown
        constLine1.LineStyle.DashStyle = DashStyle.Dash
        constLine1.LineStyle.Thickness = 1

        ' Add a constant line to Chart Y axis
        Dim constLine2 As New ConstantLine("Constant Line 2")
        diagram.AxisY.ConstantLines.Add(constLine2)
        ' Specify the line's value 
        constLine2.AxisValue = 15
        ' Choose the line's appearance
        constLine2.Visible = True
        constLine2.ShowInLegend = False
        constLine2.ShowBehind = True
        constLine2.Title.Visible = True
        constLine2.Title.Text = "Mild"
        constLine2.Title.TextColor = Color.DarkViolet
        constLine2.Title.EnableAntialiasing = DefaultBoolean.False
        constLine2.Title.Font = New System.Drawing.Font("Tahoma", 10, FontStyle.Bold)
        constLine2.Title.ShowBelowLine = True
        constLine2.Title.Alignment = ConstantLineTitleAlignment.Far
        constLine2.Color = Color.DarkViolet
        constLine2.LineStyle.DashStyle = DashStyle.Dash
        constLine2.LineStyle.Thickness = 1


        ' Add a constant line to Chart Y axis
        Dim constLine3 As New ConstantLine("Constant Line 3")
        diagram.AxisY.ConstantLines.Add(constLine3)
        ' Specify the line's value 
        constLine3.AxisValue = 23
        ' Choose the line's appearance
        constLine3.Visible = True
        constLine3.ShowInLegend = False
        constLine3.ShowBehind = True
        constLine3.Title.Visible = True
        constLine3.Title.Text = "Moderate"
        constLine3.Title.TextColor = Color.DeepPink
        constLine3.Title.EnableAntialiasing = DefaultBoolean.False
        constLine3.Title.Font = New System.Drawing.Font("Tahoma", 10, FontStyle.Bold)
        constLine3.Title.ShowBelowLine = True
        constLine3.Title.Alignment = ConstantLineTitleAlignment.Far
        constLine3.Color = Color.DeepPink
        constLine3.LineStyle.DashStyle = DashStyle.Dash
        constLine3.LineStyle.Thickness = 1


        ' Add a constant line to Chart Y axis
        Dim constLine4 As New ConstantLine("Constant Line 4")
        diagram.AxisY.ConstantLines.Add(constLine4)
        ' Specify the line's value 
        constLine4.AxisValue = 31
        ' Choose the line's appearance
        constLine4.Visible = True
        constLine4.ShowInLegend = False
        constLine4.ShowBehind = True
        constLine4.Title.Visible = True
        constLine4.Title.Text = "Severe"
        constLine4.Title.TextColor = Color.DarkSeaGreen
        constLine4.Title.EnableAntialiasing = DefaultBoolean.False
        constLine4.Title.Font = New System.Drawing.Font("Tahoma", 10, FontStyle.Bold)
        constLine4.Title.ShowBelowLine = True
        constLine4.Title.Alignment = ConstantLineTitleAlignment.Far
        constLine4.Color = Color.DarkSeaGreen
        constLine4.LineStyle.DashStyle = DashStyle.Dash
        constLine4.LineStyle.Thickness = 1


        ' Add a constant line to Chart Y axis
        Dim constLine5 As New ConstantLine("Constant Line 5")
        diagram.AxisY.ConstantLines.Add(constLine5)
        ' Specify the line's value 
        constLine5.AxisValue = 40
        ' Choose the line's appearance
        constLine5.Visible = True
        constLine5.ShowInLegend = False
        constLine5.ShowBehind = True
        constLine5.Title.Visible = True
        constLine5.Title.Text = "Extreme"
        constLine5.Title.TextColor = Color.YellowGreen
        constLine5.Title.EnableAntialiasing = DefaultBoolean.False
        constLine5.Title.Font = New System.Drawing.Font("Tahoma", 10, FontStyle.Bold)
        constLine5.Title.ShowBelowLine = True
        constLine5.Title.Alignment = ConstantLineTitleAlignment.Far
        constLine5.Color = Color.YellowGreen
        constLine5.LineStyle.DashStyle = DashStyle.Dash
        constLine5.LineStyle.Thickness = 1


    End Sub

    ''' <summary>
    ''' Renders the chart as PNG into memory and places it on the clipboard as a bitmap.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' save the chart image to memory
        Dim stream As New MemoryStream
        Try
            ' Writing leaves the stream positioned at its end, so it must be rewound before the
            ' bitmap can read the image from the start.
            ChartControl1.ExportToImage(stream, System.Drawing.Imaging.ImageFormat.Png)
            ' Save stream Position
            stream.Seek(0, SeekOrigin.Begin)

            ' Create the new bitmap image.
            Dim chartImage As New System.Drawing.Bitmap(stream)
            ' The bitmap is made from the stream, which is closed in Finally after the image has
            ' been handed to the clipboard.
            Clipboard.SetImage(chartImage)
            XtraMessageBox.Show("Chart Image copied to clipboard", "Chart Copied", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Runs on success and on failure, so the memory stream is always closed.
            stream.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The overload that also takes a Client row has no body; only the single-argument LoadClient
    ''' sets the GUID and draws the chart.
    ''' </summary>
    Public Overloads Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient
    End Sub
End Class
