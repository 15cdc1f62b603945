' A user control edits two integer plus/minus values and a free-text note, all stored as one
' semicolon-separated string in a named member of a consultation row. LoadControl places the
' control in the host layout as a hidden item. LoadConsultation then binds a row, splits its
' stored string into the editors and attaches change handlers. Every later edit rebuilds the
' string and writes it straight back to the row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports vellaLix.Data

Public Class Scoliosis
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    Private hostLayout As LayoutControl
    ''' <summary>
    ''' The row being edited. LoadConsultation sets it, and the change handler writes to it.
    ''' </summary>
    Private _consultationRow As vellaLix.Data.Consultation
    Private _clientName As String
    Private _appointmentDate As DateTime
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(Title As String, LayoutItemName As String, ConsultationField As String)
        InitializeComponent()
        Me.LayoutItemName = LayoutItemName
        Me.ConsultationField = ConsultationField
        Me.Title = Title
    End Sub
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
    Public Sub LoadControl(ClientLayoutControl As LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl

        ' The host must already contain an item named ConsultationField. That item is hidden from
        ' the customization form.
        CType(hostLayout.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).FindByName(ConsultationField).ShowInCustomizationForm = False

        Dim LayoutControlItem As New LayoutControlItem
        LayoutControlItem.Name = LayoutItemName
        ' The new item goes into HiddenItems, so the control starts out of view in the host
        ' layout.
        CType(hostLayout.HiddenItems, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New BaseLayoutItem() {LayoutControlItem})

        LayoutControlItem.Control = Me
        LayoutControlItem.Text = LayoutItemName
        LayoutControlItem.TextVisible = False
        LayoutControlItem.CustomizationFormText = LayoutItemName

    End Sub
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient
    End Sub
    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _consultationRow = Nothing
        _consultationRow = ConsultationRow
        _clientName = ClientName

        ' The appointment date is looked up only when a row is supplied.
        If Not IsNothing(ConsultationRow) Then _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)

        ' Handlers are detached while the editors are filled, so setting their values does not
        ' fire the rebuild and overwrite the row with half-loaded values.
        Call RemoveHandlers()
        Dim TempValue As Object = Nothing
        If Not IsNothing(ConsultationRow) Then TempValue = _consultationRow.GetMemberValue(ConsultationField)

        ' A missing or empty stored value resets both counters to 0 and clears the note.
        If IsNothing(TempValue) OrElse TempValue.Equals(String.Empty) Then
            For x = 1 To 2
                CType(Me.LayoutControl1.Controls("ctlPlusMinus" & x), ctlPlusMinus).EditValue = 0
            Next
            Me.ScoliosisNotesTextEdit.Text = ""
            Call AddHandlers()
            Return
        End If

        ' The expected stored form is "a;b;notes;". For example, "2;-1;mild curve;" splits into
        ' "2", "-1", "mild curve" and "", and indexes 0 to 2 are read.
        Dim myArray() As String = _consultationRow.GetMemberValue(ConsultationField).ToString.Split(";"c)

        For x = 1 To 2
            Dim h As String = myArray(x - 1)
            ' An empty counter part becomes 0. Any other part is converted with CInt.
            If h = String.Empty Then
                CType(Me.LayoutControl1.Controls("ctlPlusMinus" & x), ctlPlusMinus).EditValue = 0
            Else
                CType(Me.LayoutControl1.Controls("ctlPlusMinus" & x), ctlPlusMinus).EditValue = CInt(myArray(x - 1))
            End If

        Next
        Me.ScoliosisNotesTextEdit.Text = myArray(2)
        Call AddHandlers()
    End Sub
    Private Sub RemoveHandlers()
        RemoveHandler Me.CtlPlusMinus1.EditValueChanged, AddressOf ctlPlusMinus_EditValueChanged
        RemoveHandler Me.CtlPlusMinus2.EditValueChanged, AddressOf ctlPlusMinus_EditValueChanged
        RemoveHandler Me.ScoliosisNotesTextEdit.EditValueChanged, AddressOf TextEdit_EditValueChanged

    End Sub
    Private Sub AddHandlers()
        AddHandler Me.CtlPlusMinus1.EditValueChanged, AddressOf ctlPlusMinus_EditValueChanged
        AddHandler Me.CtlPlusMinus2.EditValueChanged, AddressOf ctlPlusMinus_EditValueChanged
        AddHandler Me.ScoliosisNotesTextEdit.EditValueChanged, AddressOf TextEdit_EditValueChanged

    End Sub
    ''' <summary>
    ''' Changing the note reuses the same rebuild that runs for the counters.
    ''' </summary>
    Private Sub TextEdit_EditValueChanged(sender As Object, e As EventArgs)
        Call ctlPlusMinus_EditValueChanged()
    End Sub
    ''' <summary>
    ''' Rebuilds the stored string from the current editors. For example, counters 1 and 0 with the
    ''' note "ok" give "1;0;ok;".
    ''' </summary>
    Private Sub ctlPlusMinus_EditValueChanged()
        Dim sb As New System.Text.StringBuilder
        Dim Value As Integer
        For x As Integer = 1 To 2
            Value = CType(Me.LayoutControl1.Controls("ctlPlusMinus" & x), ctlPlusMinus).EditValue
            sb.Append(Value.ToString)
            sb.Append(";")
        Next

        ' Semicolons in the note become colons, so the note cannot add separators that would shift
        ' the parts when LoadConsultation splits the string.
        sb.Append(Replace(Me.ScoliosisNotesTextEdit.Text, ";", ":"))
        sb.Append(";")
        If sb.ToString = ";;;" Then
            _consultationRow.SetMemberValue(ConsultationField, Nothing)
        Else
            _consultationRow.SetMemberValue(ConsultationField, sb.ToString)
        End If
    End Sub
    Public Property Title As String Implements IPracticeControl.Title
    ''' <summary>
    ''' Nothing is done here because each edit already writes to the row.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient
    End Sub
End Class
