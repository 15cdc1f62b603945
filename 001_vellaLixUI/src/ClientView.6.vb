' Connects this client screen's lookup editors to their data lists and loads the chosen
' appointment's consultation into the tabbed pages. The presenter's result and its
' history-visibility permission decide which consultation tabs are enabled. It also draws and
' seeds referral cards, asks for confirmation before the Delete key removes grid rows, and works
' out BMI and waist-hip ratio from layout spin edits. It restores the layout from an XML file,
' whose path also feeds the chart field list. The handlers share AppointmentGUID, Client,
' Consultation, ClientGUID and clientDetailsLayout, and a new appointment selection saves the
' client before that state changes.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports System.Xml
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IClient, IClientAccess

#Region "Declarations"

    Public Property TitleList() As XPCollection(Of Titles) Implements IClient.TitleList
        Get
            Return _titleList
        End Get
        Set(ByVal value As XPCollection(Of Titles))
            ' Each assignment rebinds the lookup, showing the Title column and storing TitleGUID,
            ' with the column header hidden.
            _titleList = value
            With ClientTitleGUIDLookUpEdit.Properties
                .DataSource = _titleList
                .DisplayMember = "Title"
                .ValueMember = "TitleGUID"
                .ShowHeader = False
            End With
        End Set
    End Property

#End Region

#Region "Events"
    Private Sub AppointmentsLookupEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppointmentLookUpEdit.EditValueChanged
        If AppointmentLookUpEdit.EditValue IsNot Nothing Then
            MainForm.ShowNewWaitDialog("Loading Appointment Details...")
            ' The save runs before AppointmentGUID is replaced, so anything SaveClient reads still
            ' refers to the appointment that was on screen until now.
            SaveClient(False, True)
            'Individual Load is seperate as it contains other controls and is used to maintain expand\collapse state.
            AppointmentGUID = AppointmentLookUpEdit.EditValue
            LoadAppointment()
            MainForm.HideNewWaitDialog()
        End If
    End Sub

    ''' <summary>
    ''' Clears consultationLoaded first, so every call counts as a fresh load whichever branch runs.
    ''' </summary>
    Public Sub LoadAppointment()
        Me.tbpAppointments.Enabled = True
        consultationLoaded = False

        ' When the lookup is empty, the AppointmentGUID already held is kept, so a value set
        ' earlier still drives the load.
        If AppointmentLookUpEdit.EditValue IsNot Nothing Then
            AppointmentGUID = AppointmentLookUpEdit.EditValue
        End If

        ' Any of four cases clears the consultation and disables every tab: an empty GUID, no
        ' client, an appointment not in the client's Appointments, or a cancelled one.
        ' AppointmentGUID itself is left as it was here.
        If AppointmentGUID = Guid.Empty OrElse Client Is Nothing OrElse Client.Appointments.Lookup(AppointmentGUID) Is Nothing OrElse Client.Appointments.Lookup(AppointmentGUID).AppointmentCancelled = True Then
            Consultation = Nothing
            MostPreviousAppointment = Nothing
            For Count = 0 To grpConsultationLayout.TabPages.Count - 1
                grpConsultationLayout.TabPages.Item(Count).Enabled = False
            Next
        Else
            ' A True result chooses between the two permission levels. Editing enables all tabs,
            ' selects the first and runs SetupNonEditableControls. ReadOnly disables all tabs, and
            ' any other visibility leaves tab states unchanged.
            If presenter.LoadAppointment() Then ' Do stuff to load and populate
                If presenter.ClientHistoryVisibility = ClientPermissions.ClientHistoryVisibility.Editing Then
                    'Ensure tabs are enabled and visible
                    For Count As Integer = 0 To grpConsultationLayout.TabPages.Count - 1
                        grpConsultationLayout.TabPages.Item(Count).Enabled = True
                    Next
                    'Show first tab
                    If grpConsultationLayout.TabPages.Count > 0 Then
                        grpConsultationLayout.SelectedTabPageIndex = 0
                    End If
                    SetupNonEditableControls()
                ElseIf presenter.ClientHistoryVisibility = ClientPermissions.ClientHistoryVisibility.ReadOnly Then
                    For Count As Integer = 0 To grpConsultationLayout.TabPages.Count - 1
                        grpConsultationLayout.TabPages.Item(Count).Enabled = False
                    Next
                End If
            Else
                ' A failed presenter load also resets AppointmentGUID to Guid.Empty, unlike the
                ' cancelled or unknown case above.
                Consultation = Nothing
                MostPreviousAppointment = Nothing
                AppointmentGUID = Guid.Empty
                DisableConsulationTabControl()
            End If
        End If
    End Sub

    Public Sub LoadAppointment(ByVal AppointmentGUID As Guid)
        ' Runs only for Editing or ReadOnly visibility; for any other level the call does nothing
        ' and the tab selection stays put.
        If presenter.ClientHistoryVisibility = ClientPermissions.ClientHistoryVisibility.Editing Or
                    presenter.ClientHistoryVisibility = ClientPermissions.ClientHistoryVisibility.ReadOnly Then
            ' Setting EditValue can raise EditValueChanged, which saves and loads; the explicit
            ' LoadAppointment that follows then loads from the new lookup value either way.
            AppointmentLookUpEdit.EditValue = AppointmentGUID
            LoadAppointment()
            tbcClient.SelectedTabPage = Me.tbpAppointments
        End If
    End Sub
    Private Sub DeceasedCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles DeceasedCheckEdit.CheckedChanged
        ' Toggling the deceased flag re-runs the inactive check so it follows the checkbox at
        ' once.
        CheckInactive()
    End Sub

    Private Sub gvReferral2_CustomDrawCardFieldValue(sender As Object, e As RowCellCustomDrawEventArgs) Handles gvReferral2.CustomDrawCardFieldValue
        If e.Column.Equals(colReferrer) Then
            ' The referrer cell holds a referrer GUID; the matching Referrers object comes from
            ' the referrer lookup's own data source, not from the grid row.
            Dim ReferrerGuid As Object = gvReferral2.GetRowCellValue(e.RowHandle, e.Column)
            If Not IsNothing(ReferrerGuid) AndAlso Not ReferrerGuid.Equals(Guid.Empty) Then
                Dim tmpRefererer As Data.Referrers = TryCast(ReferrerID1LookupEdit.GetRowByKeyValue(ReferrerGuid), Data.Referrers)
                If Not IsNothing(tmpRefererer) Then
                    Dim InActive As Boolean = False
                    If tmpRefererer.ReferrerInactive.Equals(True) Then
                        ' Inactive referrers get a light red background (255,192,192) and an
                        ' "(Inactive)" suffix, for example "Name - ID (Inactive)".
                        e.Appearance.BackColor = Color.FromArgb(255, 192, 192)
                        e.Appearance.Options.UseBackColor = True
                        InActive = True
                    Else
                        ' UseBackColor is turned off explicitly so active referrers draw with the
                        ' normal background.
                        e.Appearance.Options.UseBackColor = False
                    End If

                    Dim ReferrerName As String = ""
                    ' Name order follows the ClientNameLastFirst application setting.
                    If My.MyApplication.MPS.ClientNameLastFirst Then
                        ReferrerName = tmpRefererer.ReferrerLastFirstName
                    Else
                        ReferrerName = tmpRefererer.ReferrerFirstLastName
                    End If

                    ' DisplayText is replaced only when both values pass the DBNull check;
                    ' otherwise the cell keeps its default text.
                    If Not IsDBNull(tmpRefererer.ReferrerProviderID) AndAlso Not IsDBNull(ReferrerName) Then
                        If InActive = True Then
                            e.DisplayText = String.Format("{0} - {1} (Inactive)", ReferrerName, tmpRefererer.ReferrerProviderID)
                        Else
                            e.DisplayText = String.Format("{0} - {1}", ReferrerName, tmpRefererer.ReferrerProviderID)
                        End If

                    End If

                End If
            End If
        End If
    End Sub

    Private Sub gvReferral1_CustomDrawEmptyForeground(sender As Object, e As CustomDrawEventArgs) Handles gvReferral2.CustomDrawEmptyForeground
        ' Uses the layout-view variant of the empty-grid message, with the text "referrals".
        ProcessEmptyDataGrid_Layout(sender, e, "referrals")
    End Sub

    Private Sub gvReferral2_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvReferral2.InitNewRow
        ' A new referral is marked current and tied to the open client before any other rows are
        ' changed.
        DirectCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView).SetFocusedRowCellValue(colIsCurrentReferral, True)
        DirectCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView).SetFocusedRowCellValue(colClientGUIDx, ClientGUID)
        If Not My.MyApplication.MPS.AllowMultipleCurrentReferrals Then
            Dim tmpGuid = gvReferral2.GetFocusedRowCellValue(colReferralGUID)
            ' The CheckedChanged handler is detached while the flags are rewritten, so those
            ' programmatic changes don't trigger its logic; it is reattached right after.
            RemoveHandler ddCurrentReferral.CheckedChanged, AddressOf ddCurrentReferral_CheckedChanged
            ' With only one current referral allowed, every referral whose GUID differs from the
            ' focused row is cleared and the matching one is set.
            For Each referral In Client.Referrals
                If Not referral.ReferralGUID.Equals(tmpGuid) Then
                    referral.IsCurrentReferral = False
                Else
                    referral.IsCurrentReferral = True
                End If
            Next
            AddHandler ddCurrentReferral.CheckedChanged, AddressOf ddCurrentReferral_CheckedChanged
        End If
    End Sub
    Private Sub gvClientMedicalConditions_CustomDrawEmptyForeground(sender As Object, e As CustomDrawEventArgs) Handles gvClientMedicalConditions.CustomDrawEmptyForeground
        ProcessEmptyDataGrid(sender, e, "Medical Conditions")
    End Sub

    Private Sub gvClientSupplements_CustomDrawEmptyForeground(sender As Object, e As CustomDrawEventArgs) Handles gvClientSupplements.CustomDrawEmptyForeground
        ProcessEmptyDataGrid(sender, e, "Supplements")
    End Sub

    Private Sub gvMedication_CustomDrawEmptyForeground(sender As Object, e As CustomDrawEventArgs) Handles gvMedication.CustomDrawEmptyForeground
        ProcessEmptyDataGrid(sender, e, "Medications")
    End Sub

    Private Sub gridview_KeyDown(sender As Object, e As KeyEventArgs) Handles gvMedication.KeyDown, gvClientMedicalConditions.KeyDown, gvClientSupplements.KeyDown
        'Since DevExpress programatically blocks the delete row key accelerator, and doesn't give the opportunity to disable the automatic delete actions
        'We need to add new delete row functionality to change the default XtraMessageBox to a custom message
        If e.KeyCode = Keys.Delete Then
            ' Only OK deletes; Cancel or closing the box leaves the row.
            Dim Msg As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
            If Msg = DialogResult.OK Then
                With DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                    .DeleteRow(.FocusedRowHandle)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only where AddHandler attaches it. By the
    ''' code, the value named Height is the numerator and the value named Weight is the squared
    ''' denominator.
    ''' </summary>
    Private Sub HeightWeight_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Weight = DirectCast(ClientLayout.Controls.Item("CNumeric2SpinEdit"), DevExpress.XtraEditors.SpinEdit).EditValue
        Dim Height = DirectCast(ClientLayout.Controls.Item("CNumeric1SpinEdit"), DevExpress.XtraEditors.SpinEdit).EditValue
        If Not IsDBNull(Weight) AndAlso Weight IsNot Nothing AndAlso CStr(Weight) <> "" AndAlso Not IsDBNull(Height) AndAlso Height IsNot Nothing AndAlso CStr(Height) <> "" Then
            Dim BMI As Decimal
            If CDec(Weight) > 0 Then
                Select Case My.MyApplication.MPS.CountryCode
                    Case 1
                        ' Country code 1 uses the ×703 imperial form: 150 and 65 give 150 / 4225 ×
                        ' 703 ≈ 24.96.
                        BMI = CDec(Height) / (CDec(Weight) * CDec(Weight)) * New Decimal(703)
                    Case Else
                        ' Other countries divide the denominator by 100 first: 70 and 175 give 70
                        ' / (1.75 × 1.75) ≈ 22.86.
                        BMI = CDec(Height) / ((CDec(Weight) / 100) * (CDec(Weight) / 100))
                End Select


            Else
                ' A denominator of zero or less writes 0 rather than dividing.
                BMI = New Decimal(0)
            End If
            ' The result goes to CNumeric3SpinEdit, and nothing is written while either input is
            ' empty or DBNull.
            DirectCast(ClientLayout.Controls.Item("CNumeric3SpinEdit"), DevExpress.XtraEditors.SpinEdit).EditValue = BMI
        End If
    End Sub

    ''' <summary>
    ''' Attached only through AddHandler. It writes waist divided by hip into CNumeric5SpinEdit, so
    ''' 80 and 100 give 0.8, and a hip of zero or less gives 0.
    ''' </summary>
    Private Sub WaistHip_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Waist = DirectCast(ClientLayout.Controls.Item("CNumeric4SpinEdit"), DevExpress.XtraEditors.SpinEdit).EditValue
        Dim Hip = DirectCast(ClientLayout.Controls.Item("CNumeric6SpinEdit"), DevExpress.XtraEditors.SpinEdit).EditValue
        If Not IsDBNull(Waist) AndAlso Waist IsNot Nothing AndAlso CStr(Waist) <> "" AndAlso Not IsDBNull(Hip) AndAlso Hip IsNot Nothing AndAlso CStr(Hip) <> "" AndAlso CStr(Waist) <> "" AndAlso CStr(Hip) <> "" Then
            Dim WHRatio As Decimal
            If CDec(Hip) > 0 Then
                WHRatio = CDec(Waist) / CDec(Hip)
            Else
                WHRatio = New Decimal(0)
            End If
            DirectCast(ClientLayout.Controls.Item("CNumeric5SpinEdit"), DevExpress.XtraEditors.SpinEdit).EditValue = WHRatio
        End If
    End Sub
#End Region

#Region "Lookup Lists"

    Public Property InsuranceTypeList() As XPCollection(Of InsuranceType) Implements IClient.InsuranceTypeList
        Get
            Return _insuranceTypeList
        End Get
        Set(ByVal value As XPCollection(Of InsuranceType))
            _insuranceTypeList = value
            With InsuranceTypeLookupEdit
                .DataSource = _insuranceTypeList
                ' Member names come from the generated Fields metadata, so the binding follows the
                ' data class's property names rather than literal strings.
                .DisplayMember = InsuranceType.Fields.InsuranceType_.PropertyName
                .ValueMember = InsuranceType.Fields.InsuranceTypeID.PropertyName
                .ShowHeader = False
            End With
        End Set
    End Property

    Public Property BenefitTypeList() As XPCollection(Of Data.BenefitType) Implements IClient.BenefitTypeList
        Get
            Return _benefitTypeList
        End Get
        Set(value As XPCollection(Of Data.BenefitType))
            _benefitTypeList = value
            ' Bound like the insurance list, but through the editor's Properties, with
            ' BenefitTypeGUID as the stored value.
            With BenefitTypeLookup.Properties
                .DataSource = _benefitTypeList
                .DisplayMember = Data.BenefitType.Fields.BenefitType_.PropertyName
                .ValueMember = Data.BenefitType.Fields.BenefitTypeGUID.PropertyName
                .ShowHeader = False
            End With
        End Set
    End Property

    Public Property ReferralReasonList() As XPCollection(Of ReferralReason) Implements IClient.ReferralReasonList
        Get
            Return _referralReasonList
        End Get
        Set(ByVal value As XPCollection(Of ReferralReason))
            _referralReasonList = value
            With ReferralReasonLookup
                .DataSource = _referralReasonList
                .DisplayMember = ReferralReason.Fields.ReferralReason_.PropertyName
                .ValueMember = ReferralReason.Fields.ReferralReasonGUID.PropertyName
                .ShowHeader = False
            End With
        End Set
    End Property

    Public Property MedicalConditionList() As XPCollection(Of MedicalConditions) Implements IClient.MedicalConditionList
        Get
            Return _medicalConditionList
        End Get
        Set(ByVal value As XPCollection(Of MedicalConditions))
            _medicalConditionList = value
            ' Unlike the other lists, the header setting is left unchanged here.
            With ddMedicalConditions1
                .DataSource = _medicalConditionList
                .DisplayMember = MedicalConditions.Fields.MedicalConditionDescription.PropertyName
                .ValueMember = MedicalConditions.Fields.MedicalConditionGUID.PropertyName
            End With
        End Set
    End Property

    Public Property SupplementList() As XPCollection(Of Supplements) Implements IClient.SupplementList
        Get
            Return _supplementList
        End Get
        Set(ByVal value As XPCollection(Of Supplements))
            _supplementList = value
            ' Only the data source is set; display and value members keep whatever the editor
            ' already has.
            ddSupplements1.DataSource = _supplementList
        End Set
    End Property

    Private Sub gvClientMedicalConditions_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvClientMedicalConditions.InitNewRow
        ' Each new medical condition, supplement or medication row is stamped with the open
        ' client's GUID so it belongs to that client.
        gvClientMedicalConditions.SetFocusedRowCellValue(colMedicalClientID, ClientGUID)
    End Sub

    Private Sub gvClientSupplements_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvClientSupplements.InitNewRow
        gvClientSupplements.SetFocusedRowCellValue(colSupplementClientID, ClientGUID)
    End Sub

    Private Sub gvMedication_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvMedication.InitNewRow
        gvMedication.SetFocusedRowCellValue(colClientID7, ClientGUID)
    End Sub

    Friend Sub LoadLayout()
        Try
            ' An empty path or a missing file both fall back to ResetLayout.
            If clientDetailsLayout <> String.Empty Then
                If My.Computer.FileSystem.FileExists(clientDetailsLayout) Then
                    ClientLayout.RestoreLayoutFromXml(clientDetailsLayout)
                Else
                    ResetLayout() 'Reset contastraint groupboxes
                End If
            Else
                ResetLayout() 'Reset contastraint groupboxes
            End If
        Catch ex As XmlException
            ' Only XmlException is caught here; other exceptions from restoring the layout reach
            ' the caller.
            DevExpress.XtraEditors.XtraMessageBox.Show("Error loading Client layout." & vbNewLine & _
                            "Layout will be renamed to ClientLayout.xml.old and a new file created", "Error loading layout", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If My.Computer.FileSystem.FileExists(clientDetailsLayout) Then
                ' The bad file is copied to the same path plus ".old", overwriting any earlier
                ' copy, and then the layout is reset.
                My.Computer.FileSystem.CopyFile(clientDetailsLayout, clientDetailsLayout & ".old", True)
            End If
            ResetLayout()
        End Try

    End Sub

    Private Sub PopulateChartList()

        ' Both the list and the chart series are cleared, so repeated calls rebuild the list
        ' rather than adding to it.
        ClientCharts1.ChartListBox.Items.Clear()
        ClientCharts1.ChartHost.Series.Clear()

        Dim ClientHistoryLayoutProcessor = New LayoutProcessor
        ' The chart fields are the numeric fields read from the same layout file that LoadLayout
        ' restores.
        Dim paperLayoutFieldsTable As System.Data.DataTable = ClientHistoryLayoutProcessor.GetNumericFieldListFromLayoutFile(clientDetailsLayout)

        For Each Row As System.Data.DataRow In paperLayoutFieldsTable.Rows
            Dim FieldID As String = Row("ID").ToString()
            Dim FieldName As String = Row("FieldName").ToString()
            Dim Field As String = Row("Field").ToString()

            ' Each field is added checked and enabled, with FieldName as the item value and Field
            ' as its displayed description.
            ClientCharts1.ChartListBox.Items.Add(FieldName, String.Format("{0}", Field), CheckState.Checked, True)
        Next

    End Sub

    Public Property CanDeleteDocs As Boolean
#End Region

End Class
End Namespace
