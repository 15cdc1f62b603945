Imports vellaLix.Data

''' <summary>
''' Spinal manipulation panel: for each segment the side treated (1 left, 2 right, 3 both) and
''' the AMDP finding of each side. The cervical, thoracic and lumbar/pelvic segments are kept in
''' the three consultation fields given, in that order, as semicolon-separated lists.
''' </summary>
Public Class Spine
    Implements IPracticeControl

    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    Private _consultationRow As vellaLix.Data.Consultation
    Private _consultationFields() As String
    Private _clientName As String
    Private _appointmentDate As Date
    ''' <summary>The first and last row kept in each consultation field.</summary>
    Private ReadOnly _fieldRows(,) As Integer = {{1, 8}, {9, 20}, {21, 26}}

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(ByVal Title As String, ByVal LayoutItemName As String, ByVal ParamArray ConsultationFields() As String)
        InitializeComponent()
        Me.LayoutItemName = LayoutItemName
        _consultationFields = ConsultationFields
        Me.Title = Title
    End Sub

    ''' <summary>
    ''' The (first) consultation field the panel keeps its findings in.
    ''' </summary>
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
        Get
            If IsNothing(_consultationFields) Then Return Nothing
            Return _consultationFields(0)
        End Get
        Set(value As String)
            If IsNothing(_consultationFields) Then _consultationFields = New String() {value} Else _consultationFields(0) = value
        End Set
    End Property

    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName

    Public Property Title As String Implements IPracticeControl.Title
        Get
            Return LabelControl1.Text
        End Get
        Set(value As String)
            LabelControl1.Text = value
        End Set
    End Property

    Public Sub LoadControl(ByVal ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As vellaLix.Data.UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl
        ' The host's own items for the fields this panel fills are kept out of its customization form.
        For Each field In _consultationFields
            If Not IsNothing(hostLayout.Items.FindByName(field)) Then hostLayout.Items.FindByName(field).ShowInCustomizationForm = False
        Next

        Dim LI As New DevExpress.XtraLayout.LayoutControlItem
        LI.Name = LayoutItemName
        hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LI})
        LI.Control = Me
        LI.Text = LayoutItemName
        LI.TextVisible = False
        LI.CustomizationFormText = LayoutItemName
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient
    End Sub

    ''' <summary>
    ''' Shows the findings kept in the consultation: each row's values, each followed by a semicolon, rows
    ''' in order. No row or an empty field clears every row.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _consultationRow = ConsultationRow
        _clientName = ClientName
        If Not IsNothing(ConsultationRow) Then _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)

        ' Handlers are off while the rows are filled, so filling writes nothing back.
        RemoveHandlers()
        For f = 0 To _fieldRows.GetUpperBound(0)
            Dim stored As Object = Nothing
            If Not IsNothing(ConsultationRow) Then stored = _consultationRow.GetMemberValue(_consultationFields(f))
            Dim values() As String = If(IsNothing(stored), New String() {}, stored.ToString().Split(New Char() {";"c}))
            For row = _fieldRows(f, 0) To _fieldRows(f, 1)
                Dim first As Integer = (row - _fieldRows(f, 0)) * 3
                If values.Length < first + 3 Then
                    CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).EditValue = 0
                    CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).AMDP_Left = ""
                    CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).AMDP_Right = ""
                Else
                    Dim parts() As String = New String() {values(first + 0), values(first + 1), values(first + 2)}
                    CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).EditValue = If(parts(0) = String.Empty, 0, CInt(parts(0)))
                    CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).AMDP_Left = parts(1)
                    CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).AMDP_Right = parts(2)
                End If
            Next
        Next
        AddHandlers()
    End Sub

    Private Sub RemoveHandlers()
        For row = 1 To 26
            RemoveHandler CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).EditValueChanged, AddressOf Row_EditValueChanged
        Next
    End Sub

    Private Sub AddHandlers()
        For row = 1 To 26
            AddHandler CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight).EditValueChanged, AddressOf Row_EditValueChanged
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds each field from its rows on any change; a field whose rows are all empty is
    ''' cleared. A row must already be loaded by LoadConsultation.
    ''' </summary>
    Private Sub Row_EditValueChanged()
        If IsNothing(_consultationRow) Then Exit Sub
        For f = 0 To _fieldRows.GetUpperBound(0)
            Dim findings As New System.Text.StringBuilder
            Dim anySet As Boolean = False
            For row = _fieldRows(f, 0) To _fieldRows(f, 1)
                Dim ctl = CType(LayoutControl1.Controls("CtlLeftRight" & row), ctlLeftRight)
                If ctl.EditValue <> 0 Then anySet = True
                findings.Append(ctl.EditValue.ToString)
                findings.Append(";")
                If Not String.IsNullOrEmpty(ctl.AMDP_Left) Then anySet = True
                findings.Append(ctl.AMDP_Left)
                findings.Append(";")
                If Not String.IsNullOrEmpty(ctl.AMDP_Right) Then anySet = True
                findings.Append(ctl.AMDP_Right)
                findings.Append(";")
            Next
            _consultationRow.SetMemberValue(_consultationFields(f), If(anySet, findings.ToString, Nothing))
        Next
    End Sub

    Public Sub Save() Implements IPracticeControl.Save
    End Sub
End Class
