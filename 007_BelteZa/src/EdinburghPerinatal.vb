' Shows a ten-question perinatal questionnaire as a hostable practice control and keeps its
' answers in a text field of a consultation. The host first calls LoadControl, which registers the
' control as a layout item of the host and fixes which consultation field is used.
' LoadConsultation then splits the stored semicolon-separated answers into the ten question
' controls. Whenever a question raises ScoreChanged, one shared handler rebuilds that string from
' all ten questions, writes it back to the consultation and shows the summed score. The handler is
' detached while stored answers are being loaded and reattached afterwards.
Imports vellaLix.Data
Imports DevExpress.XtraEditors.Repository

Public Class EdinburghPerinatal
    Implements IPracticeControl

    ''' <summary>
    ''' Labels the four options of the first question and gives them the values 0 to 3, so the
    ''' option picked is the number of points this question adds to the score.
    ''' </summary>
    Private Sub Question1_Load(sender As Object, e As EventArgs) Handles Question1.Load
        Dim radioItems As RepositoryItemRadioGroup = Question1.RadioGroup1.Properties
        radioItems.Items(0).Description = "As much as I always could"
        radioItems.Items(1).Description = "Not quite so much now"
        radioItems.Items(2).Description = "Definitely not so much now"
        radioItems.Items(3).Description = "Not as all"

        'Set values for each item on radio group 
        radioItems.Items(0).Value = 0
        radioItems.Items(1).Value = 1
        radioItems.Items(2).Value = 2
        radioItems.Items(3).Value = 3

    End Sub
    Private Sub Question2_Load(sender As Object, e As EventArgs) Handles Question2.Load
        Dim radioItems As RepositoryItemRadioGroup = Question2.RadioGroup1.Properties
        radioItems.Items(0).Description = "As much as I ever did"
        radioItems.Items(1).Description = "Rather less than I used to"
        radioItems.Items(2).Description = "Definitely less than I used to"
        radioItems.Items(3).Description = "Hardly as all"

        'Set values for each item on radio group 
        radioItems.Items(0).Value = 0
        radioItems.Items(1).Value = 1
        radioItems.Items(2).Value = 2
        radioItems.Items(3).Value = 3

    End Sub
    ''' <summary>
    ''' Only the option texts are set here; each option keeps whatever value the question control
    ''' already gives it.
    ''' </summary>
    Private Sub Question3_Load(sender As Object, e As EventArgs) Handles Question3.Load
        Dim radioItems As RepositoryItemRadioGroup = Question3.RadioGroup1.Properties
        radioItems.Items(0).Description = "Yes, most of the time"
        radioItems.Items(1).Description = "Yes, some of the time"
        radioItems.Items(2).Description = "Not very often"
        radioItems.Items(3).Description = "No, never"

    End Sub
    Private Sub Question4_Load(sender As Object, e As EventArgs) Handles Question4.Load
        Dim radioItems As RepositoryItemRadioGroup = Question4.RadioGroup1.Properties
        radioItems.Items(0).Description = "No, not at all"
        radioItems.Items(1).Description = "Hardly ever"
        radioItems.Items(2).Description = "Yes, sometimes"
        radioItems.Items(3).Description = "Yes, very often"

        'Set values for each item on radio group 
        radioItems.Items(0).Value = 0
        radioItems.Items(1).Value = 1
        radioItems.Items(2).Value = 2
        radioItems.Items(3).Value = 3

    End Sub
    ''' <summary>
    ''' As with questions 3 and 7 to 10, only the option texts are set, leaving the option values as
    ''' the control defines them.
    ''' </summary>
    Private Sub Question6_Load(sender As Object, e As EventArgs) Handles Question6.Load
        Dim radioItems As RepositoryItemRadioGroup = Question6.RadioGroup1.Properties
        radioItems.Items(0).Description = "Yes, most of the time I haven't been able to cope at all"
        radioItems.Items(1).Description = "Yes, sometimes I haven't been coping as well as usual"
        radioItems.Items(2).Description = "No, nost of the time I have coped well"
        radioItems.Items(3).Description = "No, I have been coping as well as ever"

    End Sub
    Private Sub Question7_Load(sender As Object, e As EventArgs) Handles Question7.Load
        Dim radioItems As RepositoryItemRadioGroup = Question7.RadioGroup1.Properties
        radioItems.Items(0).Description = "Yes, most of the time"
        radioItems.Items(1).Description = "Yes, sometimes"
        radioItems.Items(2).Description = "Not very often"
        radioItems.Items(3).Description = "No, not at all"

    End Sub
    Private Sub Question8_Load(sender As Object, e As EventArgs) Handles Question8.Load
        Dim radioItems As RepositoryItemRadioGroup = Question8.RadioGroup1.Properties
        radioItems.Items(0).Description = "Yes, most of the time"
        radioItems.Items(1).Description = "Yes, quite often"
        radioItems.Items(2).Description = "Not very often"
        radioItems.Items(3).Description = "No, not at all"

    End Sub
    Private Sub Question9_Load(sender As Object, e As EventArgs) Handles Question9.Load
        Dim radioItems As RepositoryItemRadioGroup = Question9.RadioGroup1.Properties
        radioItems.Items(0).Description = "Yes, most of the time"
        radioItems.Items(1).Description = "Yes, quite often"
        radioItems.Items(2).Description = "Only occasionally"
        radioItems.Items(3).Description = "No, never"


    End Sub
    Private Sub Question10_Load(sender As Object, e As EventArgs) Handles Question10.Load
        Dim radioItems As RepositoryItemRadioGroup = Question10.RadioGroup1.Properties
        radioItems.Items(0).Description = "Yes, quite often"
        radioItems.Items(1).Description = "Sometimes"
        radioItems.Items(2).Description = "Hardly ever"
        radioItems.Items(3).Description = "Never"

    End Sub

#Region "IPracticeComponent"

    ''' <summary>
    ''' Holds the client name passed to LoadConsultation.
    ''' </summary>
    Private _clientName As String

    ''' <summary>
    ''' Name of the consultation member that LoadConsultation reads. LoadControl sets it to
    ''' "CText45", so LoadControl has to run before any consultation is loaded.
    ''' </summary>
    Property ConsultationField As String Implements IPracticeControl.ConsultationField
    Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
    ''' <summary>
    ''' The consultation row that the score handler writes the answer string into.
    ''' </summary>
    Private currentConsultation As Consultation

    Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        ' Keeps the host layout so this control can be registered as one of its items.
        hostLayout = ClientLayoutControl
        Dim lciAssessmentForm As New DevExpress.XtraLayout.LayoutControlItem
        lciAssessmentForm.Name = "EdinburghLayoutItem"

        With hostLayout
            ' The new item starts among the hidden items of the host layout. The customization
            ' text set below is the name it shows under there.
            .HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciAssessmentForm})
        End With

        With lciAssessmentForm
            .Control = Me
            .Text = "EdinburghLayoutItem"
            .TextVisible = False
            .CustomizationFormText = "EdinburghLayoutItem"
        End With

        ' This is the same member the score handler writes directly as CText45, so stored answers
        ' are read and written in one place.
        ConsultationField = "CText45"
    End Sub
    Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient

    End Sub
    Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        ' Detaching first means the score handler is not subscribed while the controls are filled
        ' from the stored string.
        RemoveHandlers()
        currentConsultation = ConsultationRow
        Dim AssessmentResponse As Object = Nothing

        ' With no consultation, AssessmentResponse stays Nothing and every question is cleared
        ' below.
        If Not IsNothing(ConsultationRow) Then
            AssessmentResponse = currentConsultation.GetMemberValue(ConsultationField)
        End If

        If IsNothing(AssessmentResponse) Then
            For Questionpos = 1 To 10
                ' -1 marks a question as unanswered. The score handler uses the same value to skip
                ' a question.
                CType(Me.LayoutControl1.Controls("Question" & Questionpos), EP_3210).EditValue = -1
            Next
        ElseIf AssessmentResponse.Equals(String.Empty) Then
            For Questionpos = 1 To 10
                CType(Me.LayoutControl1.Controls("Question" & Questionpos), EP_3210).EditValue = -1
            Next
        Else
            ' Entries are in question order. For example, "2;1;;0;0;0;0;0;0;0;" gives Question1
            ' the value 2, Question2 the value 1 and leaves Question3 unanswered. Its trailing
            ' separator yields an eleventh, empty entry, which the loop never reads.
            Dim Responses As String() = currentConsultation.GetMemberValue(ConsultationField).ToString().Split(";"c)
            For Questionpos = 1 To 10
                If Responses(Questionpos - 1) = String.Empty Then
                    CType(Me.LayoutControl1.Controls("Question" & Questionpos), EP_3210).RadioGroup1.EditValue = -1
                Else
                    ' Non-empty entries are expected to be integer text, as written by the score
                    ' handler.
                    CType(Me.LayoutControl1.Controls("Question" & Questionpos), EP_3210).RadioGroup1.EditValue = CInt(Responses(Questionpos - 1))
                End If

            Next

        End If
        ' Reattached only after every question holds its loaded value.
        AddHandlers()
    End Sub
    Private Sub RemoveHandlers()
        ' RemoveHandler does nothing for a handler that isn't attached. Removing before adding
        ' therefore keeps each question at one subscription, however many consultations are
        ' loaded.
        RemoveHandler Question1.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question2.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question3.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question4.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question5.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question6.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question7.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question8.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question9.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        RemoveHandler Question10.ScoreChanged, AddressOf RbDASS1_ScoreChanged

    End Sub
    Private Sub AddHandlers()
        AddHandler Question1.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question2.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question3.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question4.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question5.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question6.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question7.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question8.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question9.ScoreChanged, AddressOf RbDASS1_ScoreChanged
        AddHandler Question10.ScoreChanged, AddressOf RbDASS1_ScoreChanged
    End Sub
    ''' <summary>
    ''' Recomputes the whole answer string and total from all ten questions on every change, rather
    ''' than updating only the question that changed.
    ''' </summary>
    Private Sub RbDASS1_ScoreChanged()

        Dim Response As New System.Text.StringBuilder
        Dim Score As Integer = 0
        Dim QuestionResponse As Integer

        For Questionpos = 1 To 10

            ' The control's EditValue is converted to Integer; -1 is taken as unanswered.
            QuestionResponse = CType(Me.LayoutControl1.Controls("Question" & Questionpos), EP_3210).EditValue
            If Not QuestionResponse = -1 Then
                ' For example, answers 2, 1, unanswered and then seven zeros give a score of 3.
                Score += QuestionResponse
                Response.Append(QuestionResponse.ToString)
            Else
                ' An unanswered question leaves its slot empty, and LoadConsultation turns an
                ' empty slot back into -1.
                Response.Append("")
            End If
            ' Every question, answered or not, is followed by a separator, so the string always
            ' has ten slots plus an empty tail after the last separator.
            Response.Append(";")
        Next
        ' The consultation row is updated immediately on each change.
        currentConsultation.CText45 = Response.ToString
        Me.lblScore.Text = "Score: " & Score.ToString

    End Sub
    ''' <summary>
    ''' Nothing is done here, since answers are already written to the consultation whenever a score
    ''' changes.
    ''' </summary>
    Sub Save() Implements IPracticeControl.Save
    End Sub
    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    Property Title As String Implements IPracticeControl.Title
#End Region

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Hides the info label only for the duration of the preview and restores it afterwards, so
        ' the on-screen layout is left as it was.
        If LayoutControl1.IsPrintingAvailable Then
            InfoLabel.HideToCustomization()   ' I dont want the info label in the prints
            LayoutControl1.ShowPrintPreview()
            InfoLabel.RestoreFromCustomization()
        Else
            ' Without printing support, the user only gets a message and the layout is not
            ' touched.
            DevExpress.XtraEditors.XtraMessageBox.Show("Printing not available", "EPerinatal btnPrint_Click")
        End If
    End Sub

    ''' <summary>
    ''' Client details are not used by this questionnaire, so this overload, like the
    ''' single-argument one, does nothing.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
