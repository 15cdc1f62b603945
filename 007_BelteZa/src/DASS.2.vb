' Scores a 42-item questionnaire entered through rbDASS radio controls and charts the client's
' earlier depression, anxiety and stress totals. LoadClient stores the client's GUID and then
' builds the chart from vwDASSChartData; the refresh button rebuilds it the same way. Any answer
' change re-tallies all 42 items into three sub-scale totals and writes them, with a
' semicolon-joined answer string, onto consultationRow. The bound text boxes are then told to
' re-read those values. The chart plots CNumeric61, CNumeric62 and CNumeric63, the same fields the
' tally writes.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports vellaLix.Data


#End Region

Partial Public Class DASS
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

#Region "Member Variables"

    Private _clientName As String
    Private _clientGUID As Guid
    Private _appointmentDate As Date

    ''' <summary>
    ''' Running sub-scale totals, reset and rebuilt from every item on each answer change rather
    ''' than adjusted one change at a time.
    ''' </summary>
    Private _anxiety As Integer
    Private _depression As Integer
    Private _stress As Integer

    Dim consultationRow As Consultation

    Private _consultationField As String
    Private _layoutItemName As String
    Private _title As String

    Friend WithEvents RbDASS28 As BelteZa.rbDASS
    Friend WithEvents RbDASS27 As BelteZa.rbDASS
    Friend WithEvents RbDASS26 As BelteZa.rbDASS
    Friend WithEvents RbDASS25 As BelteZa.rbDASS
    Friend WithEvents RbDASS24 As BelteZa.rbDASS
    Friend WithEvents RbDASS23 As BelteZa.rbDASS
    Friend WithEvents RbDASS22 As BelteZa.rbDASS
    Friend WithEvents RbDASS21 As BelteZa.rbDASS
    Friend WithEvents RbDASS20 As BelteZa.rbDASS
    Friend WithEvents RbDASS19 As BelteZa.rbDASS
    Friend WithEvents RbDASS18 As BelteZa.rbDASS
    Friend WithEvents RbDASS17 As BelteZa.rbDASS
    Friend WithEvents RbDASS16 As BelteZa.rbDASS
    Friend WithEvents RbDASS29 As BelteZa.rbDASS


#End Region

#Region "Form Events"

    ''' <summary>
    ''' The GUID must be stored before LoadHistoryChart runs, because the chart query is filtered by
    ''' _clientGUID.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient

        _clientGUID = ClientHistoryRow.Client.ClientGUID

        LoadHistoryChart()


    End Sub

    Private Sub LoadHistoryChart()

        Dim sourceView As DevExpress.Xpo.XPDataView = vellaLix.Data.vwDASSChartData.GetData(_clientGUID)

        ' Existing series are removed first so that repeated calls from LoadClient and the refresh
        ' button replace the three lines instead of stacking duplicates.
        While ChartControl1.Series.Count > 0

            ChartControl1.Series.RemoveAt(0)

        End While

        ' All three series share one data view and a date axis on AppointmentDate. They differ
        ' only in the value column: 61 is depression, 62 is anxiety and 63 is stress, matching
        ' what the score handler writes.
        Dim seriesDepression As New Series("Depression", ViewType.Line)
        Dim seriesAnxiety As New Series("Anxiety", ViewType.Line)
        Dim seriesStress As New Series("Stress", ViewType.Line)

        ChartControl1.Series.Add(seriesDepression)
        seriesDepression.DataSource = sourceView

        seriesDepression.ArgumentScaleType = ScaleType.DateTime
        seriesDepression.ArgumentDataMember = "AppointmentDate"
        seriesDepression.ValueScaleType = ScaleType.Numerical
        seriesDepression.ValueDataMembers.AddRange(New String() {"CNumeric61"})

        ' Markers are switched on so that a client with a single appointment still shows a visible
        ' point, since a line needs two points.
        DirectCast(seriesDepression.View, DevExpress.XtraCharts.LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True

        ChartControl1.Series.Add(seriesAnxiety)
        seriesAnxiety.DataSource = sourceView

        seriesAnxiety.ArgumentScaleType = ScaleType.DateTime
        seriesAnxiety.ArgumentDataMember = "AppointmentDate"
        seriesAnxiety.ValueScaleType = ScaleType.Numerical
        seriesAnxiety.ValueDataMembers.AddRange(New String() {"CNumeric62"})

        DirectCast(seriesAnxiety.View, DevExpress.XtraCharts.LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True

        ChartControl1.Series.Add(seriesStress)
        seriesStress.DataSource = sourceView

        seriesStress.ArgumentScaleType = ScaleType.DateTime
        seriesStress.ArgumentDataMember = "AppointmentDate"
        seriesStress.ValueScaleType = ScaleType.Numerical
        seriesStress.ValueDataMembers.AddRange(New String() {"CNumeric63"})

        DirectCast(seriesStress.View, DevExpress.XtraCharts.LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True

    End Sub

    ''' <summary>
    ''' One handler serves all 42 item controls, so a change to any item recomputes every total from
    ''' scratch.
    ''' </summary>
    Private Sub RbDASS1_ScoreChanged() Handles RbDASS1.ScoreChanged, RbDASS2.ScoreChanged, RbDASS3.ScoreChanged, RbDASS4.ScoreChanged, RbDASS5.ScoreChanged, RbDASS6.ScoreChanged, RbDASS7.ScoreChanged, RbDASS8.ScoreChanged, RbDASS9.ScoreChanged, RbDASS10.ScoreChanged, RbDASS11.ScoreChanged, RbDASS12.ScoreChanged, RbDASS13.ScoreChanged, RbDASS14.ScoreChanged, RbDASS15.ScoreChanged, RbDASS16.ScoreChanged, RbDASS17.ScoreChanged, RbDASS18.ScoreChanged, RbDASS19.ScoreChanged, RbDASS20.ScoreChanged, RbDASS21.ScoreChanged, RbDASS22.ScoreChanged, RbDASS23.ScoreChanged, RbDASS24.ScoreChanged, RbDASS25.ScoreChanged, RbDASS26.ScoreChanged, RbDASS27.ScoreChanged, RbDASS28.ScoreChanged, RbDASS29.ScoreChanged, RbDASS30.ScoreChanged, RbDASS31.ScoreChanged, RbDASS32.ScoreChanged, RbDASS33.ScoreChanged, RbDASS34.ScoreChanged, RbDASS35.ScoreChanged, RbDASS36.ScoreChanged, RbDASS37.ScoreChanged, RbDASS38.ScoreChanged, RbDASS39.ScoreChanged, RbDASS40.ScoreChanged, RbDASS41.ScoreChanged, RbDASS42.ScoreChanged


        Dim questionType As String
        Dim questionScore As Integer

        _anxiety = 0
        _depression = 0
        _stress = 0

        Dim DASSstring As New System.Text.StringBuilder

        ' Items are looked up by name, "RbDASS1" through "RbDASS42", inside LayoutControl1. Each
        ' name must exist there and be an rbDASS, or the cast fails.
        For q = 1 To 42
            questionType = CType(LayoutControl1.Controls("RbDASS" & q), rbDASS).Tag

            ' EditValue is converted implicitly to Integer, so an unanswered item whose value is
            ' Nothing counts as 0.
            questionScore = CType(LayoutControl1.Controls("RbDASS" & q), rbDASS).RadioGroup1.EditValue

            ' The item's Tag picks its sub-scale. For example, depression items answered 2, 3 and
            ' 1 give _depression = 6. Any other tag still adds the score to the answer string but
            ' to no total.
            Select Case questionType
                Case "A"
                    _anxiety += questionScore
                Case "D"
                    _depression += questionScore
                Case "S"
                    _stress += questionScore
            End Select

            ' The string builds up as "2;0;1;…" with one semicolon-terminated entry per item, 42
            ' in all, in item order.
            DASSstring.Append(questionScore.ToString)
            DASSstring.Append(";")

        Next

        Dim sDASSstring As String = ";;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;"

        If DASSstring.ToString = sDASSstring Then
            consultationRow.CText38 = Nothing
        Else
            consultationRow.CText38 = DASSstring.ToString
        End If


        ' A total of 0 is stored as Nothing rather than 0, so an all-zero sub-scale leaves its
        ' field empty.
        If _depression = 0 Then
            consultationRow.CNumeric61 = Nothing
        Else
            consultationRow.CNumeric61 = Depression
        End If

        If _anxiety = 0 Then
            consultationRow.CNumeric62 = Nothing
        Else
            consultationRow.CNumeric62 = Anxiety
        End If

        If _stress = 0 Then
            consultationRow.CNumeric63 = Nothing
        Else
            consultationRow.CNumeric63 = Stress
        End If



        ' These fields were written straight onto the row object, so each bound text box is told
        ' to re-read its source value. The Count check skips boxes that have no binding.
        If txtDASSScores.DataBindings.Count > 0 Then txtDASSScores.DataBindings(0).ReadValue()
        If txtDepressionScore.DataBindings.Count > 0 Then txtDepressionScore.DataBindings(0).ReadValue()
        If txtAnxietyScore.DataBindings.Count > 0 Then txtAnxietyScore.DataBindings(0).ReadValue()
        If txtStressScore.DataBindings.Count > 0 Then txtStressScore.DataBindings(0).ReadValue()

    End Sub

    Private Sub btnDASSInfo_Click(sender As Object, e As EventArgs) Handles btnDASSInfo.Click

        Dim f As New BelteZa.DASSInfo()
        With f
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog()
        End With

    End Sub
#Region "Print"

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        ' Stores the print button's current visibility so that the Finally block can restore
        ' exactly that value.
        Dim Anxlv As DevExpress.XtraLayout.Utils.LayoutVisibility = btnPrintLayoutItem.Visibility

        Try

            ' Hides the print button so that it does not appear in the printed image of the
            ' layout.
            btnPrintLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' Create the object.
            Dim controlPrinting As New ControlBasePrinting(LayoutControl1)

            ' Set any additional settings.
            ' Show the form instead of printing.
            controlPrinting.PrintHeader = "DASS - " & _clientName & " - " & _appointmentDate.ToShortDateString
            ' print
            controlPrinting.PrintPreview()


        Catch ex As Exception
            ' A failure in preview is shown to the user instead of propagating. Finally still
            ' restores the button.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "DASS btnPrint_Click")
        Finally
            btnPrintLayoutItem.Visibility = Anxlv
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Clearing the selected tab and then selecting the same page again forces the tab group to
    ''' re-show that page under the new enabled state, while keeping the user on the same tab.
    ''' </summary>
    Private Sub LayoutControl1_EnabledChanged(sender As System.Object, e As System.EventArgs) Handles LayoutControl1.EnabledChanged

        Dim currentTab As DevExpress.XtraLayout.LayoutGroup = TabbedControlGroup1.SelectedTabPage

        TabbedControlGroup1.SelectedTabPage = Nothing
        TabbedControlGroup1.SelectedTabPage = currentTab

    End Sub

#End Region

#Region "Form Methods"


    Public Sub Save() Implements IPracticeControl.Save


    End Sub

#End Region

#Region "Properties"

    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(value As String)
            _consultationField = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Re-queries and redraws the history chart, picking up scores saved since the control was
    ''' loaded.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click

        LoadHistoryChart()

    End Sub

    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(value As String)
            _layoutItemName = value
        End Set
    End Property

    Public Property Title As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
        End Set
    End Property


    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient


    End Sub

End Class
