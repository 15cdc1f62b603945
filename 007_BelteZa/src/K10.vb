Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports vellaLix.Data

''' <summary>
''' Kessler Psychological Distress Scale (K10): ten questions answered 1 (none of the time) to 5
''' (all of the time). The answers are kept in CText48 as a semicolon-separated list and their
''' total (10 to 50) in CNumeric40 of the consultation.
''' </summary>
Public Class K10
    Implements IPracticeControl

#Region "Fields"
    Private hostLayout As LayoutControl
    Private consultationRow As Consultation
    Private _clientName As String
    Private _appointmentDate As Date
    Private _score As Integer
    Private _consultationField As String
    Private _layoutItemName As String
    Private _title As String
#End Region

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sum of the answered questions; unanswered questions count 0.
    ''' </summary>
    ReadOnly Property Score As Integer
        Get
            Return _score
        End Get
    End Property

    ''' <summary>
    ''' The distress level of a total score: 10-15 low, 16-21 moderate, 22-29 high, 30-50 very
    ''' high. Below 10 not every question is answered, so no level is given.
    ''' </summary>
    Public Shared Function Level(ByVal totalScore As Integer) As String
        Select Case totalScore
            Case Is < 10 : Return ""
            Case Is <= 15 : Return "Low"
            Case Is <= 21 : Return "Moderate"
            Case Is <= 29 : Return "High"
            Case Else : Return "Very high"
        End Select
    End Function

    Public Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl

        ' CNumeric40 and CText48 are the fields this control edits; they are kept out of the
        ' host's customization list so they are not placed there a second time.
        With hostLayout.Items
            If Not IsNothing(.FindByName("CNumeric40")) Then .FindByName("CNumeric40").ShowInCustomizationForm = False
            If Not IsNothing(.FindByName("CText48")) Then .FindByName("CText48").ShowInCustomizationForm = False
        End With

        Dim cLayoutControlItem As New LayoutControlItem
        cLayoutControlItem.Name = "K10LayoutItem"
        hostLayout.HiddenItems.AddRange(New BaseLayoutItem() {cLayoutControlItem})
        cLayoutControlItem.Control = Me
        cLayoutControlItem.Text = "K10LayoutItem"
        cLayoutControlItem.TextVisible = False
        cLayoutControlItem.CustomizationFormText = "K10LayoutItem"
    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        If Not IsNothing(ConsultationRow) Then _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)

        ' The answers are restored with the handlers off, so restoring writes nothing back.
        RemoveHandlers()
        Me.consultationRow = ConsultationRow

        If txtK10Scores.DataBindings.Count > 0 Then txtK10Scores.DataBindings.RemoveAt(0)
        If txtK10Score.DataBindings.Count > 0 Then txtK10Score.DataBindings.RemoveAt(0)
        If Not IsNothing(ConsultationRow) Then
            txtK10Scores.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CText48", False))
            txtK10Score.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric40", False))
        End If

        If IsNothing(ConsultationRow) OrElse Me.consultationRow.CText48 = String.Empty Then
            For iCtr = 1 To 10
                CType(LayoutControl1.Controls("RbK10" & iCtr), rbK10).rgrpK10.EditValue = Nothing
            Next
            _score = 0
        Else
            Dim split() As String = Me.consultationRow.CText48.Split(";"c)
            For iCtr = 1 To 10
                If split(iCtr - 1) = String.Empty OrElse split(iCtr - 1) = "0" Then
                    CType(LayoutControl1.Controls("RbK10" & iCtr), rbK10).rgrpK10.EditValue = Nothing
                Else
                    CType(LayoutControl1.Controls("RbK10" & iCtr), rbK10).rgrpK10.EditValue = CDec(split(iCtr - 1))
                End If
            Next
            _score = CInt(Me.consultationRow.CNumeric40)
        End If
        lblK10Level.Text = Level(_score)

        AddHandlers()
    End Sub

    Private Sub RemoveHandlers()
        For iCtr = 1 To 10
            RemoveHandler CType(LayoutControl1.Controls("RbK10" & iCtr), rbK10).ScoreChanged, AddressOf RbK10_ScoreChanged
        Next
    End Sub

    Private Sub AddHandlers()
        For iCtr = 1 To 10
            AddHandler CType(LayoutControl1.Controls("RbK10" & iCtr), rbK10).ScoreChanged, AddressOf RbK10_ScoreChanged
        Next
    End Sub

    ''' <summary>
    ''' Totals the ten answers and writes the answers and the total into the consultation row.
    ''' </summary>
    Private Sub RbK10_ScoreChanged()
        Dim answers As New StringBuilder
        Dim answer As Integer
        _score = 0
        For iCtr = 1 To 10
            ' An unanswered question (EditValue Nothing) converts to 0.
            answer = CInt(CType(LayoutControl1.Controls("RbK10" & iCtr), rbK10).rgrpK10.EditValue)
            _score += answer
            answers.Append(answer.ToString)
            answers.Append(";")
        Next
        lblK10Level.Text = Level(_score)
        If IsNothing(consultationRow) Then Exit Sub

        consultationRow.CText48 = If(_score = 0, Nothing, answers.ToString)
        consultationRow.CNumeric40 = _score
        If txtK10Scores.DataBindings.Count > 0 Then txtK10Scores.DataBindings(0).ReadValue()
        If txtK10Score.DataBindings.Count > 0 Then txtK10Score.DataBindings(0).ReadValue()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim PrintHelper As New ControlBasePrinting(Me.LayoutControl1)
            PrintHelper.PrintHeader = "K10 - " + _clientName + " - " + _appointmentDate.ToShortDateString
            PrintHelper.PrintPreview()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "K10 btnPrint_Click")
        End Try
    End Sub

    Public Property ConsultationField() As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(value As String)
            _consultationField = value
        End Set
    End Property

    Public Property LayoutItemName() As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(value As String)
            _layoutItemName = value
        End Set
    End Property

    Public Property Title() As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
        End Set
    End Property

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client) Implements IPracticeControl.LoadClient
    End Sub

    Public Sub Save() Implements IPracticeControl.Save
    End Sub
End Class
