' A user control that edits one consultation field as nine left/right value pairs plus one single
' value. It stores them in the row as a semicolon-separated string of 19 integers. LoadControl
' hides the host layout item named by ConsultationField from the customization form and registers
' this control as a hidden layout item in its place. LoadConsultation splits the stored string
' into the editors with the change handler detached, then reattaches it. After that, every editor
' change runs one shared handler that rebuilds the whole string and writes it back to the row.
' Save and both LoadClient overloads do nothing.
Option Explicit On

Imports vellaLix.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports System.Text
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class CSpine
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements BelteZa.IPracticeControl

#Region "Declarations"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Chains to the designer constructor, then fills the interface properties. LoadControl and
    ''' LoadConsultation both read ConsultationField, and LoadControl reads LayoutItemName, so these
    ''' must be set before either is called.
    ''' </summary>
    Public Sub New(ByVal Title As String, ByVal LayoutItemName As String, ByVal ConsultationField As String)
        MyClass.New()
        Me.LayoutItemName = LayoutItemName
        Me.ConsultationField = ConsultationField
        Me.Title = Title
    End Sub

    Dim hostLayout As DevExpress.XtraLayout.LayoutControl

  ''' <summary>
  ''' Set by LoadConsultation; the change handler writes the rebuilt string into this row.
  ''' </summary>
  Dim _consultationRow As Consultation
  Private _clientName As String
  Private _appointmentDate As Date
#End Region

#Region "Properties"
    Private _consultationField As String
    Public Property ConsultationField() As String Implements BelteZa.IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(ByVal value As String)
            _consultationField = value
        End Set
    End Property

    Private _layoutItemName As String
    Public Property LayoutItemName() As String Implements BelteZa.IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(ByVal value As String)
            _layoutItemName = value
        End Set
    End Property

  ''' <summary>
  ''' Keeps the host layout so the control can place itself in it. The new item goes into
  ''' HiddenItems, so it is offered in the customization form rather than shown at once. Its name
  ''' and customization text both come from LayoutItemName.
  ''' </summary>
  Public Sub LoadControl(ClientLayoutControl As LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl

     hostLayout = ClientLayoutControl
     ' The host must already contain an item named by ConsultationField, or FindByName returns
     ' Nothing and this line fails.
     CType(hostLayout.Items.FindByName(ConsultationField), BaseLayoutItem).ShowInCustomizationForm = False
     Dim myItem As New LayoutControlItem
     myItem.Name = LayoutItemName
     hostLayout.HiddenItems.AddRange(New BaseLayoutItem() {myItem})
     myItem.Control = Me
     myItem.Text = LayoutItemName
     myItem.TextVisible = False
     myItem.CustomizationFormText = LayoutItemName
  End Sub


    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements BelteZa.IPracticeControl.LoadClient

    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation

        _consultationRow = Nothing

        _consultationRow = ConsultationRow
        _clientName = ClientName
        If Not IsNothing(ConsultationRow) Then
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If
        ' Detaching first stops the value assignments below from firing the write-back handler
        ' with half-loaded values.
        RemoveHandlers()
        Dim myData As Object = Nothing
        If Not IsNothing(ConsultationRow) Then
            myData = _consultationRow.GetMemberValue(ConsultationField)
        End If
        ' A missing row, a Nothing value or an empty string all reset the nine pairs and the
        ' single editor to 0.
        If IsNothing(myData) OrElse myData.Equals(String.Empty) Then
            For Idx As Integer = 1 To 9
                CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).ctlLeft.EditValue = 0
                CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).ctlRight.EditValue = 0

            Next Idx
            CtlPlusMinus1.EditValue = 0
        Else
            ' Pair k reads parts 2k-2 (left) and 2k-1 (right), so Idx 1 reads parts 0 and 1 and
            ' Idx 9 reads parts 16 and 17. The string must split into at least 19 parts. A saved
            ' string ends in ";", so it yields 20 parts, the last one empty. Empty parts load as
            ' 0, and parts that are not numbers make CInt throw.
            Dim myArr() As String = _consultationRow.GetMemberValue(ConsultationField).ToString().Split(";"c)
            Dim intLeft As Integer = 0
            Dim intRight As Integer = 1
            For Idx As Integer = 1 To 9
                If myArr(intLeft) = String.Empty Then
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).LeftValue = 0
                Else
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).LeftValue = CInt(myArr(intLeft))
                End If
                If myArr(intRight) = String.Empty Then
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).RightValue = 0
                Else
                    CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).RightValue = CInt(myArr(intRight))
                End If
                intLeft += 2
                intRight += 2
            Next Idx
            ' After nine loop passes intLeft is 18, the index of the single value.
            If myArr(intLeft) = String.Empty Then
                CtlPlusMinus1.EditValue = 0
            Else
                CtlPlusMinus1.EditValue = CInt(myArr(intLeft))
            End If
        End If
        ' Reattached only after every editor holds its loaded value.
        AddHandlers()
    End Sub



    ''' <summary>
    ''' Must stay the mirror image of AddHandlers. Otherwise a repeated LoadConsultation would
    ''' attach the handler twice and it would run twice per change.
    ''' </summary>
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
        RemoveHandler CtlPlusMinus1.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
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
        AddHandler CtlPlusMinus1.EditValueChanged, AddressOf ctlDoublePlusMinus1_EditValueChanged
    End Sub


    ''' <summary>
    ''' Shared by all ten editors. Whichever one changed, it rebuilds the full string in the order
    ''' LoadConsultation reads it: each pair as left then right, then the single value, each
    ''' followed by ";". For example, all zeros give nineteen "0;" pieces.
    ''' </summary>
    Private Sub ctlDoublePlusMinus1_EditValueChanged()


        Dim sb As New StringBuilder
        Dim intValue As Integer
        For Idx As Integer = 1 To 9
            intValue = CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).LeftValue
            sb.Append(intValue.ToString)
            sb.Append(";")
            intValue = CType(LayoutControl1.Controls("ctlDoublePlusMinus" & Idx), ctlDoublePlusMinus).RightValue
            sb.Append(intValue.ToString)
            sb.Append(";")
        Next
        ' EditValue is converted to Integer implicitly, because Option Strict is not on in this
        ' file.
        intValue = CtlPlusMinus1.EditValue
        sb.Append(intValue.ToString)
        sb.Append(";")

        If sb.ToString = ";;;;;;;;;;;;;;;;;;;" Then
            _consultationRow.SetMemberValue(ConsultationField, Nothing)
        Else
            _consultationRow.SetMemberValue(ConsultationField, sb.ToString)
        End If

    End Sub

    Public Property Title() As String Implements BelteZa.IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property
    Dim _title As String

    ''' <summary>
    ''' Empty because each edit is already written into the consultation row by the change handler.
    ''' </summary>
    Public Sub Save() Implements BelteZa.IPracticeControl.Save

    End Sub

    ''' <summary>
    ''' Like the other overload, does nothing, because the control reads only the consultation row.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client) Implements BelteZa.IPracticeControl.LoadClient

    End Sub
#End Region

End Class
