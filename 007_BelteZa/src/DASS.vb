' Hosts a questionnaire of 42 rbDASS answer controls inside a client layout and stores the results
' on a Consultation row. The raw answers go into CText38 as one semicolon-separated string, and
' three totals go into CNumeric61 to CNumeric63. LoadControl must run first, once the host layout
' exists, to register this control as a hidden layout item and hide the storage fields from the
' customization form. LoadConsultation then switches to a given row: it detaches the ScoreChanged
' handlers, rebinds the four editors to the new row, restores each answer from the stored string,
' and reattaches the handlers so the restore itself is not handled as user input.
Imports DevExpress.Xpo
Imports vellaLix.Data

Partial Public Class DASS
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' While a row is loaded, this editor is bound to CNumeric62, and the Anxiety setter writes
    ''' into it.
    ''' </summary>
    Friend WithEvents txtAnxietyScore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RbDASS31 As BelteZa.rbDASS
    Friend WithEvents txtDepressionScore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RbDASS32 As BelteZa.rbDASS
    Friend WithEvents RbDASS33 As BelteZa.rbDASS
    Friend WithEvents RbDASS34 As BelteZa.rbDASS
    Friend WithEvents RbDASS35 As BelteZa.rbDASS
    Friend WithEvents RbDASS36 As BelteZa.rbDASS
    Friend WithEvents RbDASS37 As BelteZa.rbDASS
    Friend WithEvents RbDASS38 As BelteZa.rbDASS
    Friend WithEvents RbDASS39 As BelteZa.rbDASS
    Friend WithEvents RbDASS40 As BelteZa.rbDASS
    Friend WithEvents RbDASS41 As BelteZa.rbDASS
    Friend WithEvents RbDASS42 As BelteZa.rbDASS
    Friend WithEvents LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RbDASS30 As BelteZa.rbDASS
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Holds the CText38 answer string; its binding is how that string moves between the loaded row
    ''' and this control.
    ''' </summary>
    Friend WithEvents txtDASSScores As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDASSInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem

#Region "Properties"
#Region "Local"
    Public Property Anxiety() As Integer
        Get
            ' Returns the value last assigned through this property, not whatever the spin edit
            ' currently shows.
            Return _anxiety
        End Get

        Set(val As Integer)
            _anxiety = val
            ' Writing into the spin edit lets its binding carry the value to CNumeric62 of the
            ' loaded row; with no row loaded, only the editor changes.
            Me.txtAnxietyScore.EditValue = _anxiety
        End Set
    End Property
    Public Property Depression() As Integer
        Get
            Return _depression
        End Get

        Set(val As Integer)
            _depression = val
            ' The same pattern applies here, with txtDepressionScore bound to CNumeric61.
            Me.txtDepressionScore.EditValue = _depression
        End Set
    End Property
    Public Property Stress() As Integer
        Get
            Return _stress
        End Get

        Set(val As Integer)
            _stress = val
            ' The same pattern applies here, with txtStressScore bound to CNumeric63.
            Me.txtStressScore.EditValue = _stress
        End Set
    End Property
#End Region
#End Region

    Public Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        ' The host layout must already contain the consultation layout items that are searched by
        ' name below.
        Me.hostLayout = ClientLayoutControl
        ' Hide free text fields used for data storage
        Dim hideItems = hostLayout.Items
        Dim itemName As String
        ' The range 61 to 63 is inclusive, giving CNumeric61, CNumeric62 and CNumeric63: the
        ' fields that LoadConsultation binds to the Depression, Anxiety and Stress editors.
        For i As Integer = 61 To 63
            itemName = "CNumeric" & i
            ' FindByName returns Nothing when the host lacks an item, so absent fields are skipped
            ' instead of failing. Hiding them from the customization form keeps the storage fields
            ' from being dragged into view.
            If Not IsNothing(hideItems.FindByName(itemName)) Then hideItems.FindByName(itemName).ShowInCustomizationForm = False
        Next
        If Not IsNothing(hideItems.FindByName("CText38")) Then hideItems.FindByName("CText38").ShowInCustomizationForm = False
        hideItems = Nothing
        Dim addControl As New DevExpress.XtraLayout.LayoutControlItem
        With addControl
            .Name = "DASSLayoutItem"
            ' Adding the item to HiddenItems lists it for customization without placing it in the
            ' visible layout. Its Name is set first, so it can be found as "DASSLayoutItem".
            hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {addControl})
            .Control = Me
            .Text = "DASSLayoutItem"
            .TextVisible = False
            .CustomizationFormText = "DASSLayoutItem"
        End With
    End Sub


    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        ' With a Nothing row, the previous appointment date is kept, while the client name is
        ' always replaced.
        If Not IsNothing(ConsultationRow) Then _appointmentDate = GetAppointmentDate(ConsultationRow.AppointmentGUID)

        ' Handlers are detached before any editor or answer value changes, and are reattached only
        ' after all 42 answers are restored.
        RemoveHandlers()
        Me.consultationRow = ConsultationRow
        ' Each editor holds at most one binding, because the adds below happen only on an empty
        ' collection. Removing index 0 therefore drops the old row's binding; without this, the
        ' editors would keep writing into the previous consultation.
        If txtDASSScores.DataBindings.Count > 0 Then txtDASSScores.DataBindings.RemoveAt(0)
        If txtDepressionScore.DataBindings.Count > 0 Then txtDepressionScore.DataBindings.RemoveAt(0)
        If txtAnxietyScore.DataBindings.Count > 0 Then txtAnxietyScore.DataBindings.RemoveAt(0)
        If txtStressScore.DataBindings.Count > 0 Then txtStressScore.DataBindings.RemoveAt(0)

        If Not IsNothing(ConsultationRow) Then
            ' With formattingEnabled set to False, EditValue and the row property are exchanged
            ' without format conversion.
            If txtDASSScores.DataBindings.Count = 0 Then txtDASSScores.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CText38", False))
            If txtDepressionScore.DataBindings.Count = 0 Then txtDepressionScore.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric61", False))
            If txtAnxietyScore.DataBindings.Count = 0 Then txtAnxietyScore.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric62", False))
            If txtStressScore.DataBindings.Count = 0 Then txtStressScore.DataBindings.Add(New Binding("EditValue", Me.consultationRow, "CNumeric63", False))
        End If
        Dim scoreArray() As String
        Dim myControl As rbDASS
        ' OrElse short-circuits, so CText38 is not read when the row is Nothing. In Visual Basic,
        ' = treats a Nothing string as equal to String.Empty, so an unset field also clears all 42
        ' answers.
        If IsNothing(ConsultationRow) OrElse Me.consultationRow.CText38 = String.Empty Then
            ' If no score has been entered, necessary to set these to nothing
            For i As Integer = 1 To 42
                ' Lookup is by name: each RbDASS1 to RbDASS42 must be a direct child of
                ' LayoutControl1 under exactly that name, otherwise myControl is Nothing.
                myControl = LayoutControl1.Controls.Item("RbDASS" & i)
                myControl.RadioGroup1.EditValue = Nothing
            Next
        Else
            ' Segment i-1 holds the answer for item i, and an empty segment means unanswered. For
            ' example, "2;;0;..." sets item 1 to 2, clears item 2 and sets item 3 to 0. The string
            ' must split into at least 42 segments, and each non-empty segment must be an integer
            ' for CInt.
            scoreArray = Me.consultationRow.CText38.Split(";")
            For i As Integer = 1 To 42
                myControl = LayoutControl1.Controls.Item("RbDASS" & i)
                If IsNothing(ConsultationRow) OrElse scoreArray(i - 1) = String.Empty Then
                    myControl.RadioGroup1.EditValue = Nothing
                Else
                    myControl.RadioGroup1.EditValue = CInt(scoreArray(i - 1))
                End If
            Next
        End If

        ' Handlers are reattached only now, so restoring the stored answers above raised no score
        ' handling.
        AddHandlers()
    End Sub

    ''' <summary>
    ''' All 42 answer controls share the single RbDASS1_ScoreChanged handler, so an answer control
    ''' added to the form needs its own line here. Each RemoveHandler builds a new delegate, but
    ''' Visual Basic matches delegates by target and method, so it detaches the one attached
    ''' earlier. Removing a handler that is not attached does nothing, so calling this before
    ''' anything was attached has no effect.
    ''' </summary>
    Private Sub RemoveHandlers()
        RemoveHandler RbDASS1.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS2.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS3.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS4.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS5.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS6.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS7.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS8.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS9.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS10.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS11.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS12.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS13.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS14.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS15.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS16.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS17.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS18.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS19.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS20.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS21.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS22.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS23.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS24.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS25.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS26.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS27.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS28.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS29.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS30.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS31.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS32.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS33.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS34.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS35.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS36.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS37.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS38.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS39.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS40.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS41.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        RemoveHandler RbDASS42.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
    End Sub
End Class
