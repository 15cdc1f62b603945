' Recomputes the DASS-21 depression, anxiety and stress totals from 21 question controls and
' writes them, with each question's answer, into consultationRow. It then refreshes the bound
' score text boxes. The fields _anxiety, _depression and _stress are shared state that each
' recompute resets and refills. The class also shows an info dialog and a print preview of the
' layout, reselects the current tab when the layout's enabled state changes, and holds the
' IPracticeControl property values.
Imports DevExpress.XtraEditors
Imports System.Text

Partial Public Class DASS21
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    ''' <summary>
    ''' Totals are rebuilt from scratch on every call, so the three fields are zeroed before the
    ''' loop adds to them.
    ''' </summary>
    Private Sub RbDASS1_ScoreChanged()
        _anxiety = 0
        _depression = 0
        _stress = 0

        Dim sD As String
        Dim sDASSScore As New StringBuilder
        Dim iDASS As Integer

        For iCnt As Integer = 1 To 21

            ' Controls are found by name, RbDASS1 to RbDASS21. Each one's Tag picks the subscale:
            ' "A", "D" or "S". Any other tag adds to no total, but its answer is still appended to
            ' the score string.
            sD = CType(CType(LayoutControl1.Controls("RbDASS" & iCnt), rbDASS21).Tag, String)
            iDASS = CInt(CType(LayoutControl1.Controls("RbDASS" & iCnt), rbDASS21).RadioGroup1.EditValue)

            Select Case sD
                Case "A" : _anxiety += iDASS
                Case "D" : _depression += iDASS
                Case "S" : _stress += iDASS
            End Select

            ' Answers are kept in question order, each followed by a semicolon. For example,
            ' answers 2, 0 and 1 start the string "2;0;1;".
            sDASSScore.Append(iDASS.ToString)
            sDASSScore.Append(";")

        Next

        'save the score for each question
        Dim sDASSLevel As String = ";;;;;;;;;;;;;;;;;;;;;"

        If sDASSScore.ToString = sDASSLevel Then
            consultationRow.CText39 = Nothing
        Else
            consultationRow.CText39 = sDASSScore.ToString
        End If

        ' A zero total is stored as 0 directly. Otherwise the value comes from the matching
        ' property, read after the loop has filled its field.
        If _depression = 0 Then
            consultationRow.CNumeric64 = 0
        Else
            consultationRow.CNumeric64 = Depression
        End If

        If _anxiety = 0 Then
            consultationRow.CNumeric65 = 0
        Else
            consultationRow.CNumeric65 = Me.Anxiety
        End If

        If _stress = 0 Then
            consultationRow.CNumeric66 = 0
        Else
            consultationRow.CNumeric66 = Me.Stress
        End If


        ' The row was changed in code rather than through these editors, so ReadValue pulls the
        ' new values into them. The Count check skips any editor that has no binding.
        If txtDASSScores.DataBindings.Count > 0 Then
            txtDASSScores.DataBindings(0).ReadValue()
        End If
        If txtDepressionScore.DataBindings.Count > 0 Then
            txtDepressionScore.DataBindings(0).ReadValue()
        End If
        If txtAnxietyScore.DataBindings.Count > 0 Then
            txtAnxietyScore.DataBindings(0).ReadValue()
        End If
        If txtStressScore.DataBindings.Count > 0 Then
            txtStressScore.DataBindings(0).ReadValue()
        End If

    End Sub

    Private Sub btnDASSInfo_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnDASSInfo.Click

        Dim dlg As New DASSInfo
        dlg.StartPosition = FormStartPosition.CenterParent
        dlg.ShowDialog()

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The print button's layout item is hidden so it does not appear in the printout. Its
        ' earlier visibility is restored in Finally, even if the preview throws.
        Dim visibility As DevExpress.XtraLayout.Utils.LayoutVisibility = btnPrintLayoutItem.Visibility

        Try
            btnPrintLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Dim PrintHelper As New ControlBasePrinting(Me.LayoutControl1)
            ' The header joins the client name and the appointment date in short date format.
            PrintHelper.PrintHeader = "DASS 21 - " + _clientName + " - " + _appointmentDate.ToShortDateString
            PrintHelper.PrintPreview()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "DASS21 btnPrint_Click")
        Finally
            btnPrintLayoutItem.Visibility = visibility
        End Try
    End Sub

    Private Sub LayoutControl1_EnabledChanged(sender As Object, e As EventArgs) Handles LayoutControl1.EnabledChanged
        Dim Tmp As DevExpress.XtraLayout.LayoutGroup
        ' Clearing and then reassigning the same tab page re-selects it, so the visible page stays
        ' the same after the enabled state changes.
        Tmp = TabbedControlGroup1.SelectedTabPage
        TabbedControlGroup1.SelectedTabPage = Nothing
        TabbedControlGroup1.SelectedTabPage = Tmp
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

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        LoadHistoryChart()
    End Sub

    Public Sub Save() Implements IPracticeControl.Save

    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
