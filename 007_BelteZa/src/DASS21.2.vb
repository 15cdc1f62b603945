' A partial user control that shows a 21-item questionnaire of radio-button items, binds three
' subscale totals and a semicolon-joined answer string to fields of a consultation record, and
' charts the client's past totals by appointment date. The host calls LoadControl to place the
' control inside its own layout, LoadConsultation to bind to a record and restore the saved
' answers, and LoadClient to draw the history chart. While LoadConsultation restores answers, the
' ScoreChanged handlers are detached, so setting the radio values does not reach
' RbDASS1_ScoreChanged until AddHandlers runs at the end.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.XtraCharts
Imports vellaLix.Data

Partial Public Class DASS21
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    ''' <summary>
    ''' Setting a total stores it and also pushes it into its score box. After LoadConsultation,
    ''' that box is bound to CNumeric65 of the current consultation row.
    ''' </summary>
    Property Anxiety As Integer
        Get
            Return _anxiety
        End Get
        Set(value As Integer)
            _anxiety = value
            txtAnxietyScore.EditValue = _anxiety
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Anxiety, using the box that LoadConsultation binds to CNumeric64.
    ''' </summary>
    Property Depression As Integer
        Get
            Return _depression
        End Get
        Set(value As Integer)
            _depression = value
            txtDepressionScore.EditValue = _depression
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Anxiety, using the box that LoadConsultation binds to CNumeric66.
    ''' </summary>
    Property Stress As Integer
        Get
            Return _stress
        End Get
        Set(value As Integer)
            _stress = value
            txtStressScore.EditValue = _stress
        End Set
    End Property

    ''' <summary>
    ''' Hides from the host's customization form the same fields this control binds to (CNumeric64
    ''' to CNumeric66 and CText39), then wraps this control in a new layout item in the host.
    ''' </summary>
    Public Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl

        Dim controlName As String
        Dim cLayoutControlItem As LayoutControlItem
        With hostLayout.Items
            ' The loop builds the names CNumeric64, CNumeric65 and CNumeric66; a name the host
            ' layout lacks is skipped.
            For iCtr = 64 To 66
                controlName = "CNumeric" & iCtr
                If Not IsNothing(.FindByName(controlName)) Then
                    .FindByName(controlName).ShowInCustomizationForm = False
                End If
            Next
            If Not IsNothing(.FindByName("CText39")) Then
                .FindByName("CText39").ShowInCustomizationForm = False
            End If
        End With

        'add a layoutitem to the host LayoutControl's HiddenItems collection
        cLayoutControlItem = New LayoutControlItem
        cLayoutControlItem.Name = "DASS21LayoutItem"
        ' Items in HiddenItems are not placed in the visible layout but stay listed for the user
        ' to drag in through the customization form.
        hostLayout.HiddenItems.AddRange(New BaseLayoutItem() {cLayoutControlItem})

        'this code will add the control to the layoutcontrolitem
        cLayoutControlItem.Control = Me
        cLayoutControlItem.Text = "DASS21LayoutItem"
        cLayoutControlItem.TextVisible = False
        cLayoutControlItem.CustomizationFormText = "DASS21LayoutItem"

    End Sub

    ''' <summary>
    ''' A null row is accepted: the previous bindings are still removed, no new ones are added, and
    ''' all 21 answers are cleared.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        If Not IsNothing(ConsultationRow) Then
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If
        ' Handlers come off before any radio value is set below and go back on only at the end.
        RemoveHandlers()
        Me.consultationRow = ConsultationRow

        ' Drops the binding left from the previous row so each box follows only the row passed in
        ' now.
        If txtDASSScores.DataBindings.Count > 0 Then txtDASSScores.DataBindings.RemoveAt(0)
        If txtDepressionScore.DataBindings.Count > 0 Then txtDepressionScore.DataBindings.RemoveAt(0)
        If txtAnxietyScore.DataBindings.Count > 0 Then txtAnxietyScore.DataBindings.RemoveAt(0)
        If txtStressScore.DataBindings.Count > 0 Then txtStressScore.DataBindings.RemoveAt(0)

        If Not IsNothing(ConsultationRow) Then
            If txtDASSScores.DataBindings.Count = 0 Then
                ' The False argument turns formatting off, so the bound field's value passes to
                ' EditValue without format conversion.
                txtDASSScores.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CText39", False))
            End If
            If txtDepressionScore.DataBindings.Count = 0 Then
                txtDepressionScore.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric64", False))
            End If
            If txtAnxietyScore.DataBindings.Count = 0 Then
                txtAnxietyScore.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric65", False))
            End If

            If txtStressScore.DataBindings.Count = 0 Then
                txtStressScore.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric66", False))
            End If
        End If

        ' A null row or an empty CText39 means nothing was answered, so every radio group is
        ' cleared.
        If IsNothing(ConsultationRow) OrElse Me.consultationRow.CText39 = String.Empty Then
            For iCtr = 1 To 21
                ' Items are found by the names RbDASS1 to RbDASS21 inside LayoutControl1 and cast
                ' to rbDASS21, so each control must keep both that name and that type.
                CType(LayoutControl1.Controls("RbDASS" & iCtr), BelteZa.rbDASS21).RadioGroup1.EditValue = Nothing
            Next
        Else
            ' CText39 holds one entry per item in order. For example, "2;;1;..." gives item 1 the
            ' value 2, clears item 2 and gives item 3 the value 1. The string must hold at least
            ' 21 entries, and each non-empty entry must be readable by CInt.
            Dim split() As String = Me.consultationRow.CText39.Split(";"c)
            For iCtr = 1 To 21
                If IsNothing(ConsultationRow) OrElse split(iCtr - 1) = String.Empty Then
                    CType(LayoutControl1.Controls("RbDASS" & iCtr), BelteZa.rbDASS21).RadioGroup1.EditValue = Nothing
                Else
                    CType(LayoutControl1.Controls("RbDASS" & iCtr), BelteZa.rbDASS21).RadioGroup1.EditValue = CInt(split(iCtr - 1))
                End If
            Next
        End If

        ' Reattached only after every radio value is restored, so later user changes reach the
        ' handler again.
        AddHandlers()
    End Sub

    ''' <summary>
    ''' All 21 items share the single handler RbDASS1_ScoreChanged. Removing a handler that is not
    ''' attached does nothing, so this also works on the first load.
    ''' </summary>
    Private Sub RemoveHandlers()
        RemoveHandler RbDASS1.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS2.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS3.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS4.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS5.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS6.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS7.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS8.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS9.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS10.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS11.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS12.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS13.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS14.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS15.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS16.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS17.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS18.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS19.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS20.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler RbDASS21.ScoreChanged, AddressOf RbDASS1_ScoreChanged
    End Sub
    ''' <summary>
    ''' Must stay paired with RemoveHandlers. Calling it twice without a removal between would
    ''' attach the handler twice, and it would then run twice per change.
    ''' </summary>
    Private Sub AddHandlers()
        AddHandler RbDASS1.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS2.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS3.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS4.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS5.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS6.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS7.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS8.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS9.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS10.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS11.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS12.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS13.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS14.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS15.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS16.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS17.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS18.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS19.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS20.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler RbDASS21.ScoreChanged, AddressOf RbDASS1_ScoreChanged
    End Sub
    ''' <summary>
    ''' Keeps the client GUID for LoadHistoryChart and rebuilds the chart at once.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient
        _clientGUID = ClientHistoryRow.Client.ClientGUID
        LoadHistoryChart()
    End Sub

    ''' <summary>
    ''' Three line series draw the same rows from vwDASS21ChartData, with AppointmentDate on the
    ''' argument axis and CNumeric64, CNumeric65 and CNumeric66 as their values.
    ''' </summary>
    Private Sub LoadHistoryChart()
        Dim cData = vwDASS21ChartData.GetData(_clientGUID)

        ' Removes index 0 once for each existing series, which empties the collection so a
        ' repeated load does not stack duplicate lines.
        For iCtr = ChartControl1.Series.Count - 1 To 0 Step -1
            ChartControl1.Series.RemoveAt(0)
        Next

        'depression
        Dim sData As New Series("Depression", ViewType.Line)
        ChartControl1.Series.Add(sData)
        sData.DataSource = cData
        ' A DateTime argument scale spaces points by actual date rather than evenly by row.
        sData.ArgumentScaleType = ScaleType.DateTime
        sData.ArgumentDataMember = "AppointmentDate"
        sData.ValueScaleType = ScaleType.Numerical
        sData.ValueDataMembers.AddRange(New String() {"CNumeric64"})
        ' Markers make single appointments visible; a series with only one row would otherwise
        ' draw no line segment.
        CType(sData.View, LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True

        'Anxiety
        Dim sData1 As New Series("Anxiety", ViewType.Line)
        ' Same setup as the depression series, differing only in name and value column.
        ChartControl1.Series.Add(sData1)
        sData1.DataSource = cData
        sData1.ArgumentScaleType = ScaleType.DateTime
        sData1.ArgumentDataMember = "AppointmentDate"
        sData1.ValueScaleType = ScaleType.Numerical
        sData1.ValueDataMembers.AddRange(New String() {"CNumeric65"})
        CType(sData1.View, LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True

        'Stress
        Dim sData2 As New Series("Stress", ViewType.Line)
        ' Same setup again, for the third value column.
        ChartControl1.Series.Add(sData2)
        sData2.DataSource = cData
        sData2.ArgumentScaleType = ScaleType.DateTime
        sData2.ArgumentDataMember = "AppointmentDate"
        sData2.ValueScaleType = ScaleType.Numerical
        sData2.ValueDataMembers.AddRange(New String() {"CNumeric66"})
        CType(sData2.View, LineSeriesView).MarkerVisibility = DevExpress.Utils.DefaultBoolean.True
    End Sub

End Class
