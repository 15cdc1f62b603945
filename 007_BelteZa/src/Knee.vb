' Knee is a practice control that records thirteen left/right value pairs for one consultation
' field and keeps them in that field as a single semicolon-separated string. LoadControl places
' the control into the host layout as a hidden layout item. LoadConsultation parses the stored
' string into the thirteen ctlDoublePlusMinus controls. A shared change handler rebuilds the whole
' string after every edit and writes it back to the consultation row. Handlers are detached while
' loading so that filling the controls does not write back into the row, and the handler updates
' the row kept by LoadConsultation.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports vellaLix.Data.UnitOfWork

''' <summary>
''' Implements IPracticeControl so the host can drive it through LoadControl, LoadConsultation and
''' the Title, LayoutItemName and ConsultationField properties.
''' </summary>
Public Class Knee
    Implements IPracticeControl

#Region "Variables Declaration"

    Private hostLayout As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Row received in LoadConsultation; the change handler writes the rebuilt string into this
    ''' row, so it is the target of every edit.
    ''' </summary>
    Private _consultationRow As vellaLix.Data.Consultation

    Dim _clientName As String
    Dim _appointmentDate As Date
#End Region
    ''' <summary>
    ''' Construct. Calls IntializeComponents()
    ''' </summary>
    ''' <remarks>Used in Designer</remarks>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Construct. Sets Title, LayoutItemName and Consultation Table Field Name. Calls InitializeComponents()
    ''' </summary>
    ''' <param name="Title">Heading of Control</param>
    ''' <param name="LayoutItemName">Name of Layout Item the Control will be Placed in. Must be Unique.</param>
    ''' <param name="ConsultationField">Name of Consultation Data Field the control will Put Data into.</param>
    ''' <remarks>Used in Programming</remarks>
    Sub New(Title As String, LayoutItemName As String, ConsultationField As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.LayoutItemName = LayoutItemName
        Me.ConsultationField = ConsultationField
        Me.Title = Title

    End Sub

    ''' <summary>
    ''' Name of the consultation member read through GetMemberValue and written through
    ''' SetMemberValue; LoadControl also uses it to find the layout item bound to that field.
    ''' </summary>
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(value As String)
            _consultationField = value
        End Set
    End Property
    Private _consultationField As String

    ''' <summary>
    ''' Name given to the layout item created in LoadControl, and also used as its text and
    ''' customization caption, so it must not clash with other items in the host.
    ''' </summary>
    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(value As String)
            _layoutItemName = value
        End Set
    End Property
    Private _layoutItemName As String

    Public Sub LoadControl(ByVal ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As vellaLix.Data.UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl

        Dim LI As DevExpress.XtraLayout.LayoutControlItem
        ' The host layout must already contain an item named after ConsultationField; that item is
        ' hidden from the customization form, and if no such item exists FindByName returns
        ' Nothing and this line throws.
        hostLayout.Items.FindByName(ConsultationField).ShowInCustomizationForm = False

        '   Add this control to its Layout Item host 
        LI = New DevExpress.XtraLayout.LayoutControlItem
        LI.Name = LayoutItemName
        ' The new item starts among HiddenItems, so the control appears only once the item is
        ' placed from the customization form.
        hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LI})
        LI.Control = Me
        LI.Text = LayoutItemName
        LI.TextVisible = False
        LI.CustomizationFormText = LayoutItemName

    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient

    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation

        _consultationRow = Nothing
        _consultationRow = ConsultationRow

        _clientName = ClientName
        ' When the row is Nothing, the appointment date keeps the value from the previous call.
        If Not IsNothing(ConsultationRow) Then _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)

        Dim symptons As Object

        ' Handlers come off before values are set; otherwise each assignment would fire the change
        ' handler and rewrite the field partway through the load.
        RemoveHandlers()

        symptons = Nothing
        If Not IsNothing(ConsultationRow) Then symptons = _consultationRow.GetMemberValue(ConsultationField)
        ' A Nothing row, a Nothing value or an empty string resets all thirteen controls to zero.
        If IsNothing(symptons) OrElse symptons.Equals(String.Empty) Then
            For counter = 1 To 13
                ' Lookup by name ignores case, so "ctlDoublePlusMinus1" finds CtlDoublePlusMinus1;
                ' each control numbered 1 to 13 must exist under that name, or CType yields
                ' Nothing.
                CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).ctlLeft.EditValue = 0
                CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).ctlRight.EditValue = 0
            Next
        Else
            ' The string must hold at least 26 entries; a string written by the handler ends with
            ' ';', so Split yields 27 entries and the last one is empty.
            Dim symptonArray As String() = _consultationRow.GetMemberValue(ConsultationField).ToString().Split(New Char() {";"c})
            Dim itemLeft, itemRight As Integer

            ' Control k reads entries 2k-2 (left) and 2k-1 (right); for k = 3 that is indices 4
            ' and 5, so "1;0;2;1;0;3;..." gives control 3 a left value of 0 and a right value of
            ' 3.
            itemLeft = 0
            itemRight = 1
            For counter = 1 To 13
                ' Empty entries become 0; any other entry goes through CInt, which throws on text
                ' that is not numeric.
                If symptonArray(itemLeft) = String.Empty Then
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).LeftValue = 0
                Else
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).LeftValue = CInt(symptonArray(itemLeft))
                End If

                If symptonArray(itemRight) = String.Empty Then
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).RightValue = 0
                Else
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).RightValue = CInt(symptonArray(itemRight))
                End If
                itemLeft += 2
                itemRight += 2
            Next
        End If
        ' Reattached only after all thirteen controls hold the loaded values, so later user edits
        ' flow back to the row.
        AddHandlers()
    End Sub

    Private Sub RemoveHandlers()
        RemoveHandler CtlDoublePlusMinus1.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus2.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus3.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus4.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus5.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus6.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus7.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus8.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus9.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus10.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus11.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus12.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        RemoveHandler CtlDoublePlusMinus13.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
    End Sub

    Private Sub AddHandlers()
        AddHandler CtlDoublePlusMinus1.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus2.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus3.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus4.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus5.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus6.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus7.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus8.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus9.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus10.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus11.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus12.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
        AddHandler CtlDoublePlusMinus13.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
    End Sub
    ''' <summary>
    ''' Shared by all thirteen controls and taking no arguments, so it cannot tell which control
    ''' changed; it rebuilds the full string from every control, rewriting all 26 values after each
    ''' edit.
    ''' </summary>
    Private Sub ctlDoublePlusMinus1_EditValueChanged()

        Dim Symptons As New System.Text.StringBuilder
        Dim item As Integer


        For counter = 1 To 13
            ' Values are appended left then right for each control, each followed by ';'; for
            ' example, control 1 with left 2 and right 0 starts the string as "2;0;".
            item = CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).LeftValue
            Symptons.Append(item.ToString)
            Symptons.Append(";")
            item = CType(LayoutControl1.Controls("ctlDoublePlusMinus" & counter), ctlDoublePlusMinus).RightValue
            Symptons.Append(item.ToString)
            Symptons.Append(";")
        Next

        ' A string made only of separators is stored as Nothing rather than as text.
        If Symptons.ToString = ";;;;;;;;;;;;;;;;;;;;;;;;;;" Then
            _consultationRow.SetMemberValue(ConsultationField, Nothing)
        Else
            ' The change goes straight into the in-memory row kept by LoadConsultation, in the
            ' same layout that LoadConsultation parses.
            _consultationRow.SetMemberValue(ConsultationField, Symptons.ToString)
        End If

    End Sub


    Public Property Title As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
        End Set
    End Property

    Private _title As String

    Public Sub Save() Implements IPracticeControl.Save

    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
