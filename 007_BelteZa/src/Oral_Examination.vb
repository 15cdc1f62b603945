' Puts eleven pickers into the host layout and ties each one's EditValue directly to a numeric
' field of the current consultation. Edits therefore reach the consultation through data binding,
' and Save has nothing to write. LoadControl hides the host's own items for those fields and adds
' this panel as a hidden item. LoadConsultation rebinds every picker each time a consultation
' arrives.
Imports vellaLix.Data
''' <summary>
''' Oral examination panel: the findings of the Oral_* pickers, each bound to one numeric field of
''' the consultation (CNumeric58 to CNumeric68, next to Oral_Pathology's CNumeric69 and CNumeric70).
''' </summary>
Public Class Oral_Examination
    Implements IPracticeControl

    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    Private _consultationRow As Consultation
    Private _clientName As String
    Private _appointmentDate As Date
    Private _consultationField As String
    Private _layoutItemName As String
    Private _title As String

    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(value As String)
            _consultationField = value
        End Set
    End Property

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

    ''' <summary>
    ''' The pickers in field order: the first is bound to CNumeric58, the last to CNumeric68.
    ''' </summary>
    Private ReadOnly Property Pickers As Control()
        Get
            Return New Control() {Oral_TypeImpaction1, Oral_Angulation1, Oral_AvailableSpace1, Oral_Height1, Oral_Rootshape1, Oral_CariesOn71, Oral_InferiorAlveolarNerve1, Oral_MaxSinus1, Oral_JointsAndMuscles11, Oral_JointsAndMuscles21, Oral_JointsAndMuscles31}
        End Get
    End Property

    Public Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl
        ' The host's own items for these fields are kept out of its customization form.
        For i = 58 To 68
            ' Names the host lacks are skipped. The range 58 to 68 must match the eleven pickers
            ' and the counter in LoadConsultation.
            If Not IsNothing(hostLayout.Items.FindByName("CNumeric" & i)) Then hostLayout.Items.FindByName("CNumeric" & i).ShowInCustomizationForm = False
        Next

        Dim clayoutItem As New DevExpress.XtraLayout.LayoutControlItem
        clayoutItem.Name = "OralExaminationLayoutItem"
        ' The item goes into HiddenItems rather than the visible layout, and its Name and
        ' CustomizationFormText identify it in the host's customization form.
        Me.hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {clayoutItem})
        clayoutItem.Control = Me
        clayoutItem.Text = "OralExaminationLayoutItem"
        clayoutItem.TextVisible = False
        clayoutItem.CustomizationFormText = "OralExaminationLayoutItem"
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient
    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        ' A null row leaves the previous appointment date in place.
        If Not IsNothing(ConsultationRow) Then _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        _consultationRow = ConsultationRow

        ' The counter follows picker order, so the third picker (index 2) binds to CNumeric60.
        Dim field As Integer = 58
        For Each picker In Pickers
            ' This removes the binding added on the previous load. Without it, adding a second
            ' binding for EditValue would throw.
            If picker.DataBindings.Count > 0 Then picker.DataBindings.RemoveAt(0)
            ' With no consultation the picker stays unbound and keeps showing its last value.
            If Not IsNothing(_consultationRow) Then picker.DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric" & field, False))
            field += 1
        Next
    End Sub

    ''' <summary>
    ''' Nothing is written here because the bound pickers already update the consultation fields.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
    End Sub
End Class
