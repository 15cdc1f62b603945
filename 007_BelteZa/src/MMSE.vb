' Records and scores an MMSE test for one consultation by binding twelve spin editors straight to
' the consultation row's CNumeric49 to CNumeric60 fields. Any change in the first eleven editors
' queues a recalculation that writes their total into CNumeric61 and refreshes the score box. The
' host must call LoadControl first, to register the control as a hidden layout item.
' LoadConsultation then attaches the editors to a row, or only detaches them when the row is
' Nothing. Printing previews the inner layout with a header built from the stored client name and
' appointment date.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class MMSE
    Implements IPracticeControl

    Private hostLayout As LayoutControl
    Private _consultationRow As vellaLix.Data.Consultation

    Private _clientName As String 'Added to produce proper printout
    Private _appointmentDate As Date

    Private Sub SpinEdit_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit1.EditValueChanged, SpinEdit2.EditValueChanged, SpinEdit3.EditValueChanged, SpinEdit4.EditValueChanged, SpinEdit5.EditValueChanged, SpinEdit6.EditValueChanged, SpinEdit7.EditValueChanged, SpinEdit8.EditValueChanged, SpinEdit9.EditValueChanged, SpinEdit10.EditValueChanged, SpinEdit11.EditValueChanged
        ' BeginInvoke queues the recalculation on the UI message loop, so it runs after this
        ' change event has finished rather than inside it.
        BeginInvoke(New Action(AddressOf ScoreHasChanged))
    End Sub

    Private Sub ScoreHasChanged()
        Dim bindingScore As Integer
        ' The total covers SpinEdit1 to SpinEdit11 only; CInt turns an empty (Nothing) value into
        ' 0.
        bindingScore = CInt(SpinEdit1.EditValue) _
                                     + CInt(SpinEdit10.EditValue) _
                                     + CInt(SpinEdit11.EditValue) _
                                     + CInt(SpinEdit2.EditValue) _
                                     + CInt(SpinEdit3.EditValue) _
                                     + CInt(SpinEdit4.EditValue) _
                                     + CInt(SpinEdit5.EditValue) _
                                     + CInt(SpinEdit6.EditValue) _
                                     + CInt(SpinEdit7.EditValue) _
                                     + CInt(SpinEdit8.EditValue) _
                                     + CInt(SpinEdit9.EditValue)

        If _consultationRow Is Nothing Then Exit Sub

        ' The total lands in CNumeric61; ReadValue then pulls that row value back into txtScore,
        ' whose binding is only present once a consultation is loaded.
        _consultationRow.CNumeric61 = bindingScore
        If txtScore.DataBindings.Count > 0 Then
            txtScore.DataBindings(0).ReadValue()
        End If
    End Sub

    Public Sub LoadControl(ClientLayoutControl As LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl

        For i As Integer = 1 To 12
            ' Whole numbers only, so the editors hold integers that CInt sums without rounding.
            DirectCast(LayoutControl1.Controls.Item("SpinEdit" & i.ToString), SpinEdit).Properties.IsFloatValue = False
        Next

        'Hides the consultation fields used by this control from the customization form and adds this control as a hidden layout item.
        Dim collection = hostLayout.Items
        Dim fieldName As String
        ' Fields CNumeric49 to CNumeric61 belong to this control, so users cannot place them
        ' separately from the host's customization form.
        For i = 49 To 61
            fieldName = "CNumeric" + CStr(i)
            If Not IsNothing(collection.FindByName(fieldName)) Then collection.FindByName(fieldName).ShowInCustomizationForm = False
        Next
        collection = Nothing

        ' The control is registered as a hidden item, so it only appears when the user drags it in
        ' from customization.
        Dim CLI As New LayoutControlItem
        CLI.Name = "MMSELayoutItem"
        hostLayout.HiddenItems.AddRange(New BaseLayoutItem() {CLI})
        CLI.Control = Me
        CLI.Text = "MMSELayoutItem"
        CLI.TextVisible = False
        CLI.CustomizationFormText = "MMSELayoutItem"
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient

        'Nothing To Do. 

    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation

        _clientName = ClientName 'Added to produce proper printout

        ' With no row, the previous appointment date is kept and reused by a later printout.
        If Not IsNothing(ConsultationRow) Then
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If

        _consultationRow = ConsultationRow
        'This control is stand-alone. 
        'Remove existing bindings.

        If SpinEdit1.DataBindings.Count > 0 Then
            For i As Integer = 1 To 12
                DirectCast(LayoutControl1.Controls.Item("SpinEdit" & i.ToString), SpinEdit).DataBindings.RemoveAt(0)
            Next
            DirectCast(LayoutControl1.Controls.Item("txtScore"), SpinEdit).DataBindings.RemoveAt(0)
        End If

        If IsNothing(ConsultationRow) Then Exit Sub

        For i As Integer = 1 To 12
            ' Editor i maps to field i+48, e.g. SpinEdit1 to CNumeric49 and SpinEdit12 to
            ' CNumeric60; OnPropertyChanged writes each edit to the row at once.
            DirectCast(LayoutControl1.Controls.Item("SpinEdit" & i.ToString), SpinEdit).DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric" + CStr(i + 48), True, DataSourceUpdateMode.OnPropertyChanged))
        Next
        DirectCast(LayoutControl1.Controls.Item("txtScore"), SpinEdit).DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric61", False))

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        Dim initialLayoutItemVisibility As DevExpress.XtraLayout.Utils.LayoutVisibility = btnPrintLayoutItem.Visibility
        Try
            ' The print button is hidden so it does not appear in the preview; Finally restores
            ' its earlier visibility even if printing fails.
            btnPrintLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Dim clsPrinting As ControlBasePrinting = New ControlBasePrinting(Me.LayoutControl1)
            'Line amended to produce proper printout
            clsPrinting.PrintHeader = "MMSE - " & _clientName & " - " & _appointmentDate.ToShortDateString
            clsPrinting.PrintPreview()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "MMSE btnPrint_Click")
        Finally
            btnPrintLayoutItem.Visibility = initialLayoutItemVisibility
        End Try
    End Sub

    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
    Public Property Title As String Implements IPracticeControl.Title

    ''' <summary>
    ''' Nothing to save here, because the bindings already write every edit into the consultation
    ''' row.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
    End Sub

    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client) Implements IPracticeControl.LoadClient
    End Sub
End Class
