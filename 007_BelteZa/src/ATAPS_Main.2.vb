' Provides the referral-editing screen for one client, embedded as a hidden item in a host layout
' control. LoadControl is meant to run first: it stores the host layout, registers this control
' there, and binds the postcode and referrer lookups to the caller's unit of work. The
' two-argument LoadClient then binds the client and its referrals collection, which the list, the
' new and delete buttons and the detail layout all edit through ReferralsBindingSource. Changing
' the referral type rebuilds the referrer choices and which layout items show. Save only pushes
' pending editor values into the bound objects.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Partial Public Class ATAPS_Main
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    ''' <summary>
    ''' AddNew appends a new Referral to the bound referrals collection and makes it the current
    ''' item. Its Client is then set from the client field, which only the two-argument LoadClient
    ''' assigns, so adding before a client is loaded leaves Client as Nothing.
    ''' </summary>
    Private Sub btnNewReferral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewReferral.Click
        ReferralsBindingSource.AddNew()
        CType(ReferralsBindingSource.Current, vellaLix.Data.Referral).Client = client
    End Sub

    ''' <summary>
    ''' Enabling the detail layout here undoes the disable that LoadClient applies when the client
    ''' had no referrals. Refreshing the currency manager pushes the newly selected referral's
    ''' values into the bound editors.
    ''' </summary>
    Private Sub lstReferrals_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReferrals.SelectedIndexChanged
        Me.DataLayoutControl1.Enabled = True
        Me.ReferralsBindingSource.CurrencyManager.Refresh()
    End Sub

    ''' <summary>
    ''' Every optional item is hidden and the referrer list cleared before the Select Case shows
    ''' only what the chosen type needs, so switching types never leaves the previous type's items
    ''' or choices behind. Each case lists its referrer options as display text plus a stored value,
    ''' and some cases also show extra layout items. A value that matches no case, including the
    ''' empty string used for DBNull, leaves the referrer list empty and every optional item hidden.
    ''' </summary>
    Private Sub AtapS_referral_type1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AtapS_referral_type1.EditValueChanged

        ATAPS_Children_Tab.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        icd_no_formal_diagnosis_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        due_birth_date_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        birth_date_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        st_parent_behaviour_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        st_attachment_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        st_family_therapy_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        st_family_based_layoutitem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        st_parent_interaction_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        AdditionalStrategy_LayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.Clear()

        ' EditValue is DBNull when nothing is chosen, and CType of DBNull to String would throw,
        ' so the empty default stands in and falls through the Select Case unmatched.
        Dim ReferralEditValue As String = ""
        If Not IsDBNull(AtapS_referral_type1.EditValue) Then
            ReferralEditValue = CType(AtapS_referral_type1.EditValue, String)
        End If
        Select Case ReferralEditValue
            ' Types 1 to 9 match either the numeric code or the type's label, so both stored forms
            ' give the same result. Suicide prevention offers six referrer types and shows only
            ' the no-formal-diagnosis item.
            Case "3", "Suicide Prevention"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Community Mental Health", "3"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Emergency Department", "4"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Hospital Ward", "15")})
                Me.icd_no_formal_diagnosis_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' General offers four referrer types and shows no extra items; Rural and type 14 give
            ' the same four.
            Case "1", "General ATAPS"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14")})

            ' Example: the value "4" adds seven referrer types, then shows due birth date, birth
            ' date and the additional strategy group with only the family therapy item inside it,
            ' since the other strategy items stay hidden from the reset above.
            Case "4", "Perinatal Depression"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Midwife", "7"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Obstetrician", "8"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Maternal health nurse", "9"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14")})
                Me.due_birth_date_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.birth_date_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.AdditionalStrategy_LayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.st_family_therapy_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' The last option here stores the text "NGO" as its value rather than a number like
            ' the other options.
            Case "6", "Homelessness"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
               {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14"), _
               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("NGO", "NGO")})

            ' Adds the Aboriginal health service option, stored as "16", to the four common
            ' referrer types.
            Case "7", "Aboriginal & TSI"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                                {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14"), _
                                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATSI health organisation / Aboriginal Controlled Community Health Service", "16")})

            Case "8", "Rural"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                                      {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14")})

            ' Children adds eight referrer types, including school and early-childhood referrers,
            ' and shows the children tab, the additional strategy group with four strategy items,
            ' and the no-formal-diagnosis item. Family therapy stays hidden here, unlike the
            ' perinatal case.
            Case "9", "Children"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                                      {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Medical officers in NGOs", "17"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("School psychologist / counsellor", "18"), _
                                       New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Deputy principals or principals", "19"), _
                                        New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Director of early childhood services or equivalent", "20")})
                ATAPS_Children_Tab.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                AdditionalStrategy_LayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                st_parent_behaviour_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                st_attachment_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                st_family_based_layoutitem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                st_parent_interaction_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                icd_no_formal_diagnosis_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


            ' Cases 11 to 14 match only their numeric code, with no label alternative.
            Case "11"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                              {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Community Mental Health", "3"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Emergency Department", "4"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Hospital Ward", "15"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATSI health organisation / Aboriginal Controlled Community Health Service", "16"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Drug and alcohol service", "21"), _
                               New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Acute mental health team", "22")})
                icd_no_formal_diagnosis_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' Type 12 adds Case Manager, stored as "5", to the common referrer types and shows no
            ' extra items.
            Case "12"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                            {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                             New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                             New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Case Manager", "5"), _
                             New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                             New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14")})

            ' Type 13 is the only case that offers Self, Centrelink social workers and state
            ' mental health services; it also shows the no-formal-diagnosis item.
            Case "13"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                                         {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Self", "10"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Centrelink Social Workers", "11"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("State Mental Health Services", "12"), _
                                           New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14")})
                icd_no_formal_diagnosis_LayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case "14"
                AtapS_referrer_type1.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() _
                                         {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GP", "1"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Psychiatrist", "2"), _
                                           New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATAPS mental health professional", "13"), _
                                          New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pediatrician", "14")})

        End Select
    End Sub

    ''' <summary>
    ''' This single-argument overload does nothing, so a host that calls it instead of the
    ''' two-argument form binds no client or referrals.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient

    End Sub

    ''' <summary>
    ''' Stores the host layout and adds a layout item for this control to the host's hidden items,
    ''' where it stays until the host places it. The lookups share the passed unit of work, so their
    ''' objects belong to the same session as the caller's other data.
    ''' </summary>
    Public Sub LoadControl(ByVal ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        'add display task control layoutitem to layoutcontrol
        hostLayout = ClientLayoutControl
        ' The item is added to HiddenItems before Control is assigned, and its caption is hidden
        ' so only the embedded control appears once placed.
        Dim litem As New DevExpress.XtraLayout.LayoutControlItem
        litem.Name = "ATAPSLayoutItem"
        hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {litem})
        litem.Control = Me
        litem.Text = "ATAPSLayoutItem"
        litem.TextVisible = False
        litem.CustomizationFormText = "ATAPSLayoutItem"

        ' The postcode dropdown and referrer editor read their lists from these collections.
        postcodes = New XPCollection(Of vellaLix.Data.Postcode)(uOW)
        ddPostcode.DataSource = postcodes

        referrers = New XPCollection(Of vellaLix.Data.Referrers)(uOW)
        ReferrerGUIDTextEdit.Properties.DataSource = referrers
    End Sub
    ''' <summary>
    ''' Consultations are not used by this screen; the method has no body.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
    End Sub
    Public Property Title As String Implements IPracticeControl.Title
    ''' <summary>
    ''' EndEdit commits any value still being edited in the bound controls into the Client and
    ''' current Referral objects. Nothing here commits a unit of work, so persisting those objects
    ''' is left to the caller.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
        Try
            ClientBindingSource.EndEdit()
            ReferralsBindingSource.EndEdit()
        Catch ex As Exception
            ' The error is shown to the user and then rethrown, so a caller saving several screens
            ' still sees the failure and can stop.
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Error saving ATAPS Main screen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw ex
        End Try
    End Sub
    Public Property ConsultationField As String Implements IPracticeControl.ConsultationField
    Public Property LayoutItemName As String Implements IPracticeControl.LayoutItemName
    ''' <summary>
    ''' The designer-generated InitializeComponent must run before anything else touches the
    ''' controls; Title is then fixed to the screen's name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Title = "ATAPS_Main"
    End Sub

    ''' <summary>
    ''' Remembers the client's GUID from the history row and keeps the client record for new
    ''' referrals, then binds both binding sources. The referrals binding source is pointed at the
    ''' client's own Referrals collection, so adds and removes act on that collection directly.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef ClientRecord As vellaLix.Data.Client) Implements IPracticeControl.LoadClient

        _clientGUID = ClientHistoryRow.Client.ClientGUID
        client = ClientRecord

        ClientBindingSource.DataSource = ClientRecord
        referrals = ClientRecord.Referrals
        ReferralsBindingSource.DataSource = referrals

        ' With no referrals there is no current item, so the detail layout is disabled to stop
        ' edits with nothing to receive them. Otherwise the first referral is selected and the
        ' editors refreshed to show it.
        If referrals.Count = 0 Then
            DataLayoutControl1.Enabled = False
        Else
            DataLayoutControl1.Enabled = True
            lstReferrals.SelectedIndex = 0
            Me.ReferralsBindingSource.CurrencyManager.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' No selection means nothing to delete, so the handler returns before asking the user.
    ''' </summary>
    Private Sub btnDeleteReferral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteReferral.Click
        If lstReferrals.SelectedIndex < 0 Then Return

        ' The list items are the Referral objects themselves, so the selected item's GUID
        ' identifies the referral to check and remove.
        Dim selectedGuid As Guid = CType(lstReferrals.SelectedItem, vellaLix.Data.Referral).ReferralGUID
        ' Only OK continues; Cancel falls through with nothing changed.
        Select Case DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
            Case DialogResult.OK
                Dim strCriteria As String = String.Format("SELECT * FROM Appointments WHERE (AppointmentReferralGUID = '{0}')", selectedGuid.ToString)
                Dim strReason As String = String.Empty
                ' The appointment check uses a fresh unit of work on the default data layer, so it
                ' reads what the database holds rather than the screen's session. Any appointment
                ' whose referral GUID equals the selected one blocks the delete, and the user is
                ' told why.
                Dim uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim xpcAppointments As New XPCollection(Of vellaLix.Data.Appointments)(uow, New BinaryOperator(vellaLix.Data.Appointments.Fields.AppointmentReferralGUID, selectedGuid, BinaryOperatorType.Equal))
                xpcAppointments.Load()
                If xpcAppointments.Count > 0 Then
                    Dim dia As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("The referral you are attempting to delete is linked to Appointment(s)." & vbCrLf _
                                                 & "It cannot be removed until those links are removed or changed.", _
                                                 "Delete Referral", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' Lookup finds the referral by its key in the client's collection, and Remove
                    ' takes it out there, not through the separate unit of work used for the
                    ' check.
                    referrals.Remove(referrals.Lookup(selectedGuid))

                End If
            Case DialogResult.Cancel
        End Select
    End Sub

End Class
