' Hosts the ATAPS session editors inside the practice's consultation layout and ties them to
' generic columns of the consultation row. LoadControl hides those host columns from the
' customization form and parks this control among the host's hidden layout items. LoadConsultation
' rebinds each checkbox, memo, spin and combo editor to a fixed CBool, CText or CNumeric field of
' the current row. It then uses XPO to read the referral behind the row's appointment, and that
' referral's type decides which session types the combo offers and which extra therapy checkboxes
' are shown. The appointment's start and end times give a duration band for a label, and the
' appointment object is shared between the referral and duration lookups.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Camera
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports System.Guid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab

Public Class ATAPS_Session
    Implements IPracticeControl
    ''' <summary>
    ''' The host layout passed to LoadControl, kept so this control can refer back to the layout it
    ''' was placed in.
    ''' </summary>
    Dim hostLayout As LayoutControl
    ''' <summary>
    ''' The consultation row all editors are bound to; Nothing when no consultation is loaded, and
    ''' both lookup functions check it first.
    ''' </summary>
    Dim _consultationRow As vellaLix.Data.Consultation
    Private _clientName As String
    Private _appointmentDate As Date
    ''' <summary>
    ''' Referral type text for the current consultation; only a loaded row refreshes it, and a blank
    ''' value is replaced by a readable fallback before use.
    ''' </summary>
    Dim referralType As String
    ''' <summary>
    ''' Appointment shared by GetReferralType and GetSessionDuration so the second lookup can reuse
    ''' the first; LoadConsultation resets it for each consultation.
    ''' </summary>
    Private _appt As Appointments
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField

    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName

    Public Sub LoadControl(ClientLayoutControl As LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        'hide the hidden columns in the consultation layout control
        hostLayout = ClientLayoutControl
        Dim sFieldName As String
        With hostLayout.Items
            ' Hides CBool128 to CBool140 (13 fields), CText41 to CText44 and CNumeric69 from the
            ' host's customization form; except CBool127, these are the fields LoadConsultation
            ' binds to this control's editors. Names the host layout does not contain are skipped.
            For iCounter As Integer = 128 To 140
                sFieldName = "CBool" & iCounter
                If Not IsNothing(.FindByName(sFieldName)) Then
                    .FindByName(sFieldName).ShowInCustomizationForm = False
                End If
            Next
            For iCounter As Integer = 41 To 44
                sFieldName = "CText" & iCounter
                If Not IsNothing(.FindByName(sFieldName)) Then
                    .FindByName(sFieldName).ShowInCustomizationForm = False
                End If
            Next
            If Not IsNothing(.FindByName("CNumeric69")) Then
                .FindByName("CNumeric69").ShowInCustomizationForm = False
            End If
        End With
        ' Wraps this control in a new layout item added to the host's HiddenItems, so it can be
        ' placed from the customization form without taking space until then.
        Dim ATAPSSessionLayoutItem As New LayoutControlItem
        ATAPSSessionLayoutItem.Name = "ATAPSSessionLayoutItem"
        hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {ATAPSSessionLayoutItem})
        ATAPSSessionLayoutItem.Control = Me
        'Task<821> Use consistent title text for all layout items
        ATAPSSessionLayoutItem.Text = "ATAPSSessionLayoutItem"
        ATAPSSessionLayoutItem.TextVisible = False
        ATAPSSessionLayoutItem.CustomizationFormText = "ATAPSSessionLayoutItem"
    End Sub

    ''' <summary>
    ''' Empty: this control reads everything it shows from the consultation row and its appointment
    ''' in LoadConsultation.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory) Implements IPracticeControl.LoadClient

    End Sub

    Public Sub LoadConsultation(ByRef ConsultationRow As Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        ' Clearing _appt here makes the lookups below fetch this consultation's appointment
        ' instead of reusing the previous one.
        _clientName = ClientName
        _appt = Nothing
        If Not IsNothing(ConsultationRow) Then
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If
        _consultationRow = ConsultationRow
        ' Editors already bound from an earlier call are unbound first, because WinForms refuses a
        ' second binding to the same property. The check looks only at st_cbt_behaviour and
        ' assumes every editor below holds exactly one binding at index 0.
        If st_cbt_behaviour.DataBindings.Count > 0 Then

            ' LayoutControl1.Controls looks the editor up by its own name, so this is the same
            ' control as the field, cast to its editor type.
            Dim CBool3 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_behaviour.Name)
            CBool3.DataBindings.RemoveAt(0)
            'CBool4
            Dim CBool4 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_cognitive.Name)
            CBool4.DataBindings.RemoveAt(0)
            'CBool5
            Dim CBool5 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_relaxation.Name)
            CBool5.DataBindings.RemoveAt(0)
            'CBool6
            Dim CBool6 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_skills.Name)
            CBool6.DataBindings.RemoveAt(0)
            'CBool7
            Dim CBool7 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_diagnosis.Name)
            CBool7.DataBindings.RemoveAt(0)
            'CBool8
            Dim CBool8 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_family_therapy.Name)
            CBool8.DataBindings.RemoveAt(0)
            'CBool9
            Dim CBool9 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_family_based.Name)
            CBool9.DataBindings.RemoveAt(0)
            'CBool10
            Dim CBool10 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_interpersonal.Name)
            CBool10.DataBindings.RemoveAt(0)
            'CBool11
            Dim CBool11 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_narrative.Name)
            CBool11.DataBindings.RemoveAt(0)
            'CBool12
            Dim CBool12 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_parent_behaviour.Name)
            CBool12.DataBindings.RemoveAt(0)
            'CBool13
            Dim CBool13 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_play_therapy.Name)
            CBool13.DataBindings.RemoveAt(0)
            'CBool14
            Dim CBool14 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_psycho_ed.Name)
            CBool14.DataBindings.RemoveAt(0)

            'CBool1
            Dim CBool1 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_attachment.Name)
            CBool1.DataBindings.RemoveAt(0)
            'CBool2
            Dim CBool2 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_parent_interaction.Name)
            CBool2.DataBindings.RemoveAt(0)


            Dim CNumeric2 As DevExpress.XtraEditors.SpinEdit = LayoutControl1.Controls(copayment.Name)
            CNumeric2.DataBindings.RemoveAt(0)
        
            'CText11
            Dim CText11 As DevExpress.XtraEditors.MemoEdit = LayoutControl1.Controls(st_other.Name)
            CText11.DataBindings.RemoveAt(0)
            'CText12
            Dim CText12 As DevExpress.XtraEditors.MemoEdit = LayoutControl1.Controls(st_cbt_other.Name)
            CText12.DataBindings.RemoveAt(0)

            'CText30
            Dim CText30 As ATAPS_session_modality = LayoutControl1.Controls(AtapS_session_modality1.Name)
            CText30.DataBindings.RemoveAt(0)

            Dim CText31 As DevExpress.XtraEditors.ComboBoxEdit = LayoutControl1.Controls(session_type.Name)
            CText31.DataBindings.RemoveAt(0)
        End If
        ' Each editor binds EditValue to one column of the row with formatting disabled, so raw
        ' values pass both ways; for example st_cbt_behaviour maps to CBool138 and st_diagnosis to
        ' CBool140.
        If Not IsNothing(ConsultationRow) Then
            ' CBools
            'CBool3
            Dim CBool3 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_behaviour.Name)
            CBool3.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool138", False))
            'CBool4
            Dim CBool4 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_cognitive.Name)
            CBool4.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool137", False))
            'CBool5
            Dim CBool5 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_relaxation.Name)
            CBool5.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool136", False))
            'CBool6
            Dim CBool6 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_cbt_skills.Name)
            CBool6.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool135", False))
            'CBool7
            Dim CBool7 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_diagnosis.Name)
            CBool7.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool140", False))
            'CBool8
            Dim CBool8 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_family_therapy.Name)
            CBool8.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool132", False))
            'CBool9
            Dim CBool9 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_family_based.Name)
            ' CBool127 lies just outside the 128 to 140 range hidden in LoadControl.
            CBool9.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool127", False))
            'CBool10
            Dim CBool10 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_interpersonal.Name)
            CBool10.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool134", False))
            'CBool11
            Dim CBool11 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_narrative.Name)
            CBool11.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool133", False))
            'CBool12
            Dim CBool12 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_parent_behaviour.Name)
            CBool12.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool130", False))
            'CBool13
            Dim CBool13 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_play_therapy.Name)
            CBool13.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool131", False))
            'CBool14
            Dim CBool14 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_psycho_ed.Name)
            CBool14.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool139", False))

            'CBool1
            Dim CBool1 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_attachment.Name)
            CBool1.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool129", False))
            'CBool2
            Dim CBool2 As DevExpress.XtraEditors.CheckEdit = LayoutControl1.Controls(st_parent_interaction.Name)
            CBool2.DataBindings.Add(New Binding("EditValue", _consultationRow, "CBool128", False))

            Dim CNumeric2 As DevExpress.XtraEditors.SpinEdit = LayoutControl1.Controls(copayment.Name)
            CNumeric2.DataBindings.Add(New Binding("EditValue", _consultationRow, "CNumeric69", False))
            'CText11
            Dim CText11 As DevExpress.XtraEditors.MemoEdit = LayoutControl1.Controls(st_other.Name)
            CText11.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText44", False))

            'CText12
            Dim CText12 As DevExpress.XtraEditors.MemoEdit = LayoutControl1.Controls(st_cbt_other.Name)
            CText12.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText43", False))

            'CText30
            Dim CText30 As ATAPS_session_modality = LayoutControl1.Controls(AtapS_session_modality1.Name)
            CText30.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText41", False))

            Dim CText31 As DevExpress.XtraEditors.ComboBoxEdit = LayoutControl1.Controls(session_type.Name)
            CText31.DataBindings.Add(New Binding("EditValue", _consultationRow, "CText42", False))
            ' Only a loaded row refreshes referralType; GetReferralType also fills _appt for
            ' GetSessionDuration.
            referralType = GetReferralType()
        Else

            ' With no consultation the editors are emptied. They were unbound just above if
            ' previously bound, so these values do not reach the previous row.
            st_cbt_behaviour.EditValue = ""
            st_cbt_cognitive.EditValue = ""
            st_cbt_relaxation.EditValue = ""
            st_cbt_skills.EditValue = ""
            st_diagnosis.EditValue = ""
            st_family_therapy.EditValue = ""
            st_family_based.EditValue = ""
            st_interpersonal.EditValue = ""
            st_narrative.EditValue = ""
            st_parent_behaviour.EditValue = ""
            st_play_therapy.EditValue = ""
            st_psycho_ed.EditValue = ""
            st_attachment.EditValue = ""
            st_parent_interaction.EditValue = ""
            ' The spin editor holds a number, so it is cleared to zero rather than an empty
            ' string.
            copayment.EditValue = 0
            st_other.EditValue = ""
            st_cbt_other.EditValue = ""
            AtapS_session_modality1.EditValue = ""
            session_type.EditValue = ""
        End If

        ' A missing or whitespace-only type becomes a message, which matches no case below, so the
        ' session type list stays empty.
        If IsNothing(referralType) OrElse referralType.Trim().Equals(String.Empty) Then
            referralType = "Not Defined - Check Referral Details"
        End If 
        ReferralTypeLabelItem.Text = $"The ATAPS Referral Type designated for this session is {referralType}"
        ' With a row, GetSessionDuration reuses the appointment GetReferralType loaded; with none
        ' it returns an empty string and the label ends after the colon.
        SessionDurationLabel.Text = $"Session duration: {GetSessionDuration()}"
        ' All optional items are hidden first so a previous referral type's extras do not linger;
        ' the Select below shows only those its type needs.
        grpAdditionalData.Visibility = LayoutVisibility.Never
        st_parent_behaviour_LayoutItem.Visibility = LayoutVisibility.Never
        st_play_therapy_LayoutItem.Visibility = LayoutVisibility.Never
        st_family_therapy_LayoutItem.Visibility = LayoutVisibility.Never
        st_family_based_LayoutItem.Visibility = LayoutVisibility.Never
        st_attachment_LayoutItem.Visibility = LayoutVisibility.Never
        st_parent_interaction_LayoutItem.Visibility = LayoutVisibility.Never

        ' The session type list is rebuilt on every load, since its choices depend on the referral
        ' type.
        session_type.Properties.Items.Clear()
        ' Types 1, 3, 6, 8, 12, 13 and 14 get Individual and Group only; 4 adds the family therapy
        ' checkbox; 7 and 11 add a Family option; 9 gets child and parent options with five extra
        ' checkboxes. Any other value leaves the list empty.
        Select Case referralType
            Case "1", "3", "6", "8", "12", "13", "14"
                session_type.Properties.Items.AddRange(New ImageComboBoxItem() {New ImageComboBoxItem("Individual", "1", -1), New ImageComboBoxItem("Group", "2", -1)})
            Case "4"
                grpAdditionalData.Visibility = LayoutVisibility.Always
                session_type.Properties.Items.AddRange(New ImageComboBoxItem() {New ImageComboBoxItem("Individual", "1", -1), New ImageComboBoxItem("Group", "2", -1)})
                st_family_therapy_LayoutItem.Visibility = LayoutVisibility.Always
            Case "7", "11"
                ' Family is stored as "9", so stored codes stay distinct from the "1" to "8" used
                ' by the other lists.
                session_type.Properties.Items.AddRange(New ImageComboBoxItem() {New ImageComboBoxItem("Individual", "1", -1), New ImageComboBoxItem("Group", "2", -1), New ImageComboBoxItem("Family", "9", -1)})
            Case "9"
                grpAdditionalData.Visibility = LayoutVisibility.Always
                ' Referral type 9 uses codes "3" to "8" for its six child and parent options, none
                ' shared with the adult lists.
                session_type.Properties.Items.AddRange(New ImageComboBoxItem() {New ImageComboBoxItem("Child", "3", -1), New ImageComboBoxItem("Parent(s)/family", "4", -1), New ImageComboBoxItem("Child & Parent(s)/family", "5", -1), New ImageComboBoxItem("Child, in group", "6", -1), New ImageComboBoxItem("Parent(s)/family, in group", "7", -1), New ImageComboBoxItem("Child & parent(s)/family, in group", "8", -1)})
                st_parent_behaviour_LayoutItem.Visibility = LayoutVisibility.Always
                st_play_therapy_LayoutItem.Visibility = LayoutVisibility.Always
                st_family_based_LayoutItem.Visibility = LayoutVisibility.Always
                st_parent_interaction_LayoutItem.Visibility = LayoutVisibility.Always
                st_attachment_LayoutItem.Visibility = LayoutVisibility.Always
        End Select

    End Sub

    ''' <summary>
    ''' Empty: edits reach the consultation row through the data bindings made in LoadConsultation,
    ''' not through this method.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save

    End Sub

#Region "Interfaces Public Property Title As String Implements IPracticeControl.Title"

    ''' <summary>
    ''' Plain storage for the interface title; nothing in this control reads it.
    ''' </summary>
    Private _Title As String
    Public Property Title As String Implements IPracticeControl.Title
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Validates each checkbox as soon as its value changes rather than when focus leaves it;
    ''' WinForms bindings in their default update mode write to the row when the control validates.
    ''' </summary>
    Private Sub control_EditValueChanged(sender As Object, e As EventArgs) Handles st_diagnosis.EditValueChanged, st_psycho_ed.EditValueChanged, st_cbt_behaviour.EditValueChanged, st_cbt_cognitive.EditValueChanged, st_cbt_relaxation.EditValueChanged, st_cbt_skills.EditValueChanged, st_narrative.EditValueChanged, st_interpersonal.EditValueChanged, st_family_therapy.EditValueChanged, st_parent_behaviour.EditValueChanged, st_play_therapy.EditValueChanged
        CType(sender, DevExpress.XtraEditors.CheckEdit).DoValidate()
    End Sub
    Private Sub copayment_EditValueChanged(sender As Object, e As EventArgs) Handles copayment.EditValueChanged
        CType(sender, DevExpress.XtraEditors.SpinEdit).DoValidate()
    End Sub
    Private Sub st_textfields_EditValueChanged(sender As Object, e As EventArgs) Handles st_other.EditValueChanged, st_cbt_other.EditValueChanged
        CType(sender, DevExpress.XtraEditors.MemoEdit).DoValidate()
    End Sub
    Private Sub session_type_EditValueChanged(sender As Object, e As EventArgs) Handles session_type.EditValueChanged
        CType(sender, DevExpress.XtraEditors.ComboBoxEdit).DoValidate()
    End Sub
    ''' <summary>
    ''' Returns an empty string when there is no row, no referral linked to the appointment, or no
    ''' referral record for that key; otherwise the referral's type text.
    ''' </summary>
    Private Function GetReferralType() As String
        If IsNothing(_consultationRow) Then
            Return ""
        End If
        ' A short-lived unit of work on the default XPO data layer is used only to read the
        ' appointment and its referral.
        Using dataSession As New UnitOfWork(XpoDefault.DataLayer)
            ' Stored in the shared field so GetSessionDuration, called next by LoadConsultation,
            ' need not query the appointment again.
            _appt = dataSession.GetObjectByKey(Of Appointments)(_consultationRow.AppointmentGUID)
            Dim referralGuid As Guid = Guid.Empty
            ' The appointment's referral link is a reference that may be Nothing; its key is read
            ' only when the link exists, else the key stays empty and the function returns.
            If Not IsNothing(_appt.AppointmentReferralGUID) Then referralGuid = _appt.AppointmentReferralGUID.ReferralGUID
            If referralGuid.Equals(Guid.Empty) Then Return String.Empty
            Dim re As Referral = dataSession.GetObjectByKey(Of Referral)(referralGuid)
            If IsNothing(re) Then Return String.Empty
            Return re.referral_type
        End Using

    End Function

    ''' <summary>
    ''' Gives the appointment length as a band for the duration label, or an empty string without a
    ''' row, loading the appointment only if GetReferralType has not already done so.
    ''' </summary>
    Private Function GetSessionDuration() As String
        If IsNothing(_consultationRow) Then
            Return ""
        End If
        If IsNothing(_appt) Then
            Using mydata As New UnitOfWork(XpoDefault.DataLayer)
                _appt = mydata.GetObjectByKey(Of Appointments)(_consultationRow.AppointmentGUID)
            End Using
        End If
        ' Minutes come from end minus start; for example 09:00 to 09:50 gives 50 minutes, which
        ' falls in the "46-60 mins" band.
        Dim diffAppointmentTime As TimeSpan = _appt.AppointmentEndTime.Subtract(_appt.AppointmentStartTime)
        Dim sessionMinutes As Double = diffAppointmentTime.TotalHours * 60
        Select Case sessionMinutes
            ' The first band ends at 31 minutes, so 31 reads "0-30 mins" while 31.5 reads "31-45
            ' mins"; a zero or negative length also lands here.
            Case Is <= 31
                Return "0-30 mins"
            Case Is <= 45
                Return "31-45 mins"
            Case Is <= 60
                Return "46-60 mins"
            Case Else
                Return "over 60 mins"
        End Select
    End Function


    ''' <summary>
    ''' Task<2609> Overload load consulation to pass client data.
    ''' </summary>
    ''' <param name="ClientHistoryRow">Current client history or Nothing</param>
    ''' <param name="Client">The current client</param>
    Public Sub LoadClient(ByRef ClientHistoryRow As ClientHistory, ByRef Client As Client) Implements IPracticeControl.LoadClient

    End Sub
End Class
