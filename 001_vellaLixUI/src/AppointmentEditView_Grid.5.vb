' Drives the appointment edit form's reactions to user input. Picking a consultation type sets the
' end time from that type's default duration and passes the chosen item to the presenter. The
' referral dropdown can be cleared, given a newly created referral, or set as the client's current
' referral. Changing the practitioner recomputes the location from availability and warns when it
' differs from the client's primary practitioner. Referral changes go to the presenter first, then
' the lists are reloaded so the form shows the new state.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports vellaLix.MiscFunctions
Imports DevExpress.Data

Namespace vellaLix.UI
Partial Public Class AppointmentEditView_Grid
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IAppointmentEdit

#Region " Private Members "
#End Region

#Region " Controls "
#End Region

#Region " Event Handlers "
    Private Sub grdConsultationType_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles grdConsultationType.QueryCloseUp
        ' Both DBNull and Nothing are checked because the grid cell may hold either; e.g. start
        ' 09:00 with a default duration of 30 gives an end of 09:30.
        If Not IsDBNull(gvConsultationItems.GetFocusedRowCellValue(colDefaultConsultationDuration)) AndAlso Not IsNothing(gvConsultationItems.GetFocusedRowCellValue(colDefaultConsultationDuration)) Then
            Try
                ' All-day appointments keep their end time, and any conversion failure is
                ' swallowed, leaving the end time unchanged.
                If Not Me.presenter.AllDay Then
                    Me.timeEnd.Time = DateAdd(DateInterval.Minute, CInt(gvConsultationItems.GetFocusedRowCellValue(colDefaultConsultationDuration)), Me.timeStart.Time)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub grdConsultationType_QueryPopUp(sender As Object, e As CancelEventArgs) Handles grdConsultationType.QueryPopUp
        ' Above 20 items the popup's minimum height grows 25 pixels per item, e.g. 24 items gives
        ' 380 by 600; with 20 or fewer the default minimum stays.
        If Me.dpConsultationItems.Count > 20 Then
            Me.grdConsultationType.Properties.PopupFormMinSize = New Size(380, Me.dpConsultationItems.Count * 25)
        End If
        Me.grdConsultationType.Properties.BestFitMode = BestFitMode.BestFitResizePopup
    End Sub

    Private Sub mnuitmSetCurrentReferral_Click(sender As Object, e As EventArgs) Handles mnuitmSetCurrentReferral.Click
        Dim tmpReferral As Referral = ddReferral.EditValue

        ' The presenter's referral is assigned even when nothing is selected, so an empty
        ' selection clears it, but updating, refreshing and the message happen only for a real
        ' referral.
        presenter.AppointmentReferralGUID = tmpReferral

        If Not tmpReferral Is Nothing Then

            presenter.UpdateCurrentReferral(tmpReferral)

            ' The presenter is updated before the lists are reloaded and the info redrawn, so they
            ' show the new current referral.
            GetClientReferrals()
            UpdateReferralInfo()

            XtraMessageBox.Show("Current referral updated.", "Set Current Referral", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Public Function ContinueWithInvalidTime() As Boolean Implements IAppointmentEdit.ContinueWithInvalidTime
        ' Returns True only when the user answers Yes to keeping the current start and end times.
        If XtraMessageBox.Show(String.Format("The Appointment time falls outside of the usual Working Hours.{0}{0}Do you wish to continue with these Times?{0}Start : {1}{0}End : {2}", vbNewLine, timeStart.Time.ToShortTimeString, timeEnd.Time.ToShortTimeString), "Validate Start/End Times", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function

    ReadOnly Property practitionerSchedule As SchedulerStorage Implements IAppointmentEdit.practitionerSchedule
        Get
            ' Read from the parent form, so _parentForm must be set before this property is used.
            Return _parentForm.AvailableHoursSchedulerStorage
        End Get
    End Property

    Public Property ClientAdded As Boolean Implements IAppointmentEdit.ClientAdded
        Set(value As Boolean)
            _ClientAdded = value
        End Set
        Get
            Return _ClientAdded
        End Get
    End Property

    Private Sub ddReferral_Properties_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ddReferral.ButtonClick
        ' Button 1 clears the selection and button 2 creates a new referral; other buttons do
        ' nothing.
        If e.Button.Index.Equals(1) Then
            ddReferral.EditValue = Nothing
        ElseIf e.Button.Index.Equals(2) Then
            ' A client is required because the new referral form is built for the presenter's
            ' client.
            If cboClients.EditValue Is Nothing Then
                XtraMessageBox.Show("Please Select a Client before adding a Referral", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            'mimic the functionality available from Manage Client Referral form
            Using newReferral As New NewReferralForm(presenter.Client)
                newReferral.ShowDialog(Me)
                If newReferral.DialogResult = DialogResult.OK Then
                    If Not newReferral.Referral Is Nothing Then
                        ' The client is reloaded and the referral list rebuilt before selecting
                        ' the new referral, so it is already in the list.
                        presenter.GetClient()
                        GetClientReferrals()
                        ddReferral.EditValue = newReferral.Referral
                    End If
                End If
            End Using
        End If
    End Sub
    Private Sub chkReminder_CheckedChanged(sender As Object, e As EventArgs) Handles chkReminder.CheckedChanged
        ddReminder.Enabled = chkReminder.Checked
        ' Unchecking also clears the chosen reminder, so the disabled dropdown keeps no stale
        ' value.
        If Not chkReminder.Checked Then
            ddReminder.EditValue = Nothing
        End If
    End Sub
    Private Sub grdConsultationType_EditValueChanged(sender As Object, e As EventArgs) Handles grdConsultationType.EditValueChanged
        ' Returns early with no client, no consultation type, or the item the presenter already
        ' holds, avoiding a redundant item lookup.
        If CType(cboClients.EditValue, Guid) = Guid.Empty Then Exit Sub

        If grdConsultationType.EditValue Is Nothing OrElse CType(grdConsultationType.EditValue, Guid) = Guid.Empty Then Exit Sub

        If Not IsNothing(Me.presenter.ItemGUID) Then
            If CType(grdConsultationType.EditValue, Guid).Equals(Me.presenter.ItemGUID.ItemGUID) Then
                Exit Sub
            End If
        End If

        presenter.ItemGUID = presenter.GetItem(grdConsultationType.EditValue)

    End Sub

    Private Sub CheckPractitioner()

        ' Acts only when a client row is selected, and stores that client's GUID in ClientGUID as
        ' a side effect.
        Dim tmpUser As UserVisibleClientList = cboClients.GetSelectedDataRow

        If Not tmpUser Is Nothing Then

            ClientGUID = tmpUser.ClientGUID

            Dim tmpPrimaryPractitioner As Users = presenter.GetPrimaryPractitioner(ClientGUID)

            If Not IsNothing(tmpPrimaryPractitioner) Then
                ' Only a warning is shown; it is cleared when the practitioners match or the
                ' client has no primary practitioner.
                If CInt(cboPractitioner.EditValue) <> tmpPrimaryPractitioner.UserID Then
                    DxErrorProvider1.SetError(cboPractitioner, String.Format("Note: the Clients Primary Practitioner is {0}", tmpPrimaryPractitioner.UserFirstLastName), ErrorType.Warning)
                Else
                    DxErrorProvider1.SetError(cboPractitioner, "", ErrorType.None)
                End If
            Else
                DxErrorProvider1.SetError(cboPractitioner, "", ErrorType.None)
            End If
        End If

    End Sub

    Private Sub cboPractitioner_EditValueChanged(sender As Object, e As EventArgs) Handles cboPractitioner.EditValueChanged
        ' The location comes from the practitioner's availability between start date plus start
        ' time and end date plus end time, then the primary practitioner check runs.
        SetAppointmentLocation(GetPractitionerAvailabilityLocation(cboPractitioner.EditValue, dtStart.DateTime + timeStart.Time.TimeOfDay, dtEnd.DateTime + timeEnd.Time.TimeOfDay))

        CheckPractitioner()
    End Sub

#End Region

#Region " Methods "
    Private Sub AppointmentEditView_Grid_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Layout is resumed once the form has been displayed.
        ResumeLayout()
    End Sub

#End Region


End Class
End Namespace
