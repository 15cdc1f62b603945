' Upgrades a saved client screen layout step by step to the current layout version, wires
' practice-specific measurement calculations, and handles several small view events.
' AddNewControlsToClientLayout reads the stored _layoutversion string and walks a chain of If
' blocks. Each block restores or adds layout items for one version and then writes the next
' version string, so one call can run many consecutive steps. Most later steps call SaveLayout
' around their changes. MostPreviousAppointment's setter decides whether the per-field "last
' appointment" hints are filled or cleared.
Imports Utils = DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports vellaLix.Data
Imports vellaLix.MPPresenter


Namespace vellaLix.UI

Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IClient, IClientAccess

    Private Sub AddNewControlsToClientLayout()
        If Not IsNothing(_layoutversion) Then
            Try
                ' Any string that matches none of the step labels skips every step and goes
                ' straight to the final stamp below.
                If _layoutversion = "1.3.0.0" Then
                    'Explanatory Note
                    ConsultExplanatoryNoteLayoutControl.RestoreFromCustomization(EmptySpaceItem16, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                    EmptySpaceItem16.HideToCustomization()
                    _layoutversion = "2.8.0.0"
                End If

                If _layoutversion = "2.8.0.0" Then
                    GenderLayoutControlItem.RestoreFromCustomization(LayoutControlItem10, DevExpress.XtraLayout.Utils.InsertType.Right)
                    _layoutversion = "2.10.0.0"
                End If
                
                If _layoutversion = "2.10.0.0" Then
                    chkMailingListLayoutItem.RestoreFromCustomization(LayoutControlItem14, DevExpress.XtraLayout.Utils.InsertType.Right)
                    _layoutversion = "2.14.0.0"
                End If

                If _layoutversion = "2.14.0.0" Then
                    ThirdPartyBillLookupEditLayoutControl.RestoreFromCustomization(PreferredPaymentTypeLayout, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                    _layoutversion = "2.17.0.0"
                End If

                If _layoutversion = "2.17.0.0" Then
                    EthnicityLayoutControlItem.RestoreFromCustomization(GenderLayoutControlItem, Utils.InsertType.Right)
                    _layoutversion = "2.19.0.0"
                End If

                If _layoutversion = "2.19.0.0" Then
                    If My.MyApplication.MPS.PracticeType = 1 OrElse My.MyApplication.MPS.PracticeType = 2 OrElse My.MyApplication.MPS.PracticeType = 3 Then
                        Dim tbpCharts = tbcClient.AddTabPage()
                        tbpCharts.Name = "tbpCharts"
                        tbpCharts.Text = "Charts"
                        tbpCharts.CaptionImage = My.Resources.statistic_16

                        DietChartsLayoutItem.RestoreFromCustomization(tbpCharts)

                    End If

                    ' These items are restored only when hidden, but the add-document and
                    ' add-phone buttons beside them are restored unconditionally so they have an
                    ' anchor to sit next to.
                    If DocumentsLayoutControlItem.IsHidden Then
                        DocumentsLayoutControlItem.RestoreFromCustomization(LayoutControlGroup10, Utils.InsertType.Left)
                    End If

                    btnAddDocLayoutItem.RestoreFromCustomization(DocumentsLayoutControlItem, Utils.InsertType.Left)

                    If ContactsLayoutControlItem.IsHidden Then
                        ContactsLayoutControlItem.RestoreFromCustomization(LayoutControlGroup11, Utils.InsertType.Left)
                    End If

                    btnAddPhoneLayoutItem.RestoreFromCustomization(ContactsLayoutControlItem, Utils.InsertType.Left)
                    _layoutversion = "2.20.0.0"
                End If

                If _layoutversion = "2.20.0.0" Then
                    ' Practice type 5 gets a new consultation tab holding the DASS item, looked up
                    ' by name. Every other type still advances the version, so the tab is never
                    ' offered to them later.
                    If My.MyApplication.MPS.PracticeType = 5 Then
                        Dim tbpDASS42 = grpConsultationLayout.AddTabPage
                        tbpDASS42.Name = "tbpDASS42"
                        tbpDASS42.Text = "DASS (42)"
                        ClientLayout.Items.FindByName("DASSLayoutItem").RestoreFromCustomization(tbpDASS42)
                    End If
                    _layoutversion = "2.20.0.7"
                End If

                If _layoutversion = "2.20.0.7" Then
                    If My.MyApplication.MPS.PracticeType = 5 Then
                        Dim tbpDASS21 = grpConsultationLayout.AddTabPage
                        tbpDASS21.Name = "tbpDASS21"
                        tbpDASS21.Text = "DASS (21)"
                        ClientLayout.Items.FindByName("DASS21LayoutItem").RestoreFromCustomization(tbpDASS21)
                    End If
                    _layoutversion = "2.20.1.3"
                End If
                
                If _layoutversion = "2.20.1.3" Then
                    ' From here on, most steps bracket their changes with SaveLayout(True) before
                    ' and SaveLayout(False) after the new version string is set.
                    SaveLayout(True)
                    AddEmailLayoutControlItem.RestoreFromCustomization(btnAddPhoneLayoutItem, Utils.InsertType.Bottom)
                    MaritalStatusLayoutControlItem.RestoreFromCustomization(EthnicityLayoutControlItem, Utils.InsertType.Bottom)
                    Dim tbpInvoicing = ClientLayout.Items.FindByName("tbpInvoicing")
                    ' The invoicing tab page is looked up by name and passed to RemoveItem rather
                    ' than hidden.
                    RemoveItem(tbpInvoicing)
                    _layoutversion = "2.21.0.0"
                    SaveLayout(False)
                End If
                
                If _layoutversion = "2.21.0.0" Then
                    SaveLayout(True)
                    ' The title item is restored only if hidden; in that case a named empty space
                    ' item is added below it in LayoutControlGroup2.
                    If LayoutControlItem6.IsHidden Then
                        LayoutControlItem6.RestoreFromCustomization(LayoutControlItem7, Utils.InsertType.Left)
                        Dim EmptySpaceTitle As New DevExpress.XtraLayout.EmptySpaceItem
                        EmptySpaceTitle.Name = "emptyTitle"
                        LayoutControlGroup2.AddItem(EmptySpaceTitle, LayoutControlItem6, Utils.InsertType.Bottom)
                    End If
                    _layoutversion = "2.21.2.9"
                    SaveLayout(False)
                End If
               
                If _layoutversion = "2.21.2.9" Then
                    SaveLayout(True)
                    If AgeLayoutControlItem.IsHidden = True Then
                        AgeLayoutControlItem.RestoreFromCustomization(LayoutControlItem10, Utils.InsertType.Bottom)
                    End If
                    _layoutversion = "2.21.5.0"
                    SaveLayout(False)
                End If
                
                If _layoutversion = "2.21.5.0" Then
                    SaveLayout(True)
                    If AddEmailLayoutControlItem.IsHidden = True Then
                        AddEmailLayoutControlItem.RestoreFromCustomization(btnAddPhoneLayoutItem, Utils.InsertType.Bottom)
                    End If
                    If ContactsLayoutControlItem.IsHidden = True Then
                        ContactsLayoutControlItem.RestoreFromCustomization(LayoutControlGroup11)
                    End If
                    _layoutversion = "2.21.6.2"
                    SaveLayout(False)
                End If
                
                If _layoutversion = "2.21.6.2" Then
                    SaveLayout(True)
                    If lciCancelledQty.IsHidden = True Then
                        lciCancelledQty.RestoreFromCustomization(LayoutControlItem14, Utils.InsertType.Bottom)
                    End If
                    _layoutversion = "3.0.0.0"
                    SaveLayout(False)
                End If

                ' This runs on every call, whatever the version. When the layout item shows its
                ' own caption, the check box's text is blanked so the label does not appear twice.
                If chkMailingListLayoutItem.TextVisible = True Then
                    chkMailingList.Text = ""
                End If
                
                If _layoutversion = "3.0.0.0" Then
                    SaveLayout(True)
                    If btnPrintAllContactsLayoutItem.IsHidden = True Then
                        btnPrintAllContactsLayoutItem.RestoreFromCustomization(ContactsLayoutControlItem, Utils.InsertType.Right)
                        btnPrintAllDocs_LayoutItem.RestoreFromCustomization(DocumentsLayoutControlItem, Utils.InsertType.Right)
                        ' A custom constraint with MaxSize (0, 30) caps both print buttons at 30
                        ' pixels high; the zero width leaves their width unconstrained.
                        btnPrintAllContactsLayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                        btnPrintAllContactsLayoutItem.MaxSize = New System.Drawing.Size(0, 30)
                        btnPrintAllDocs_LayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                        btnPrintAllDocs_LayoutItem.MaxSize = New System.Drawing.Size(0, 30)
                        _layoutversion = "3.5.0.0"
                        SaveLayout(False)
                    End If
                End If

                If _layoutversion = "3.5.0.0" Or _layoutversion = "3.8.0.2" Then
                    SaveLayout(True)

                    tbpTasks.RestoreFromCustomization(tbpDocuments, Utils.InsertType.Bottom)

                    If PreferredConsultationTypeLayout.IsHidden = True Then
                        PreferredConsultationTypeLayout.RestoreFromCustomization(PreferredPaymentTypeLayout, Utils.InsertType.Right)
                    End If

                    If lciReferredBy.IsHidden = True Then
                        lciReferredBy.RestoreFromCustomization(grdReferralLayout, Utils.InsertType.Right)
                    End If

                    ' The Tasks page and its grid are forced to LayoutVisibility.Always so they
                    ' show even if their earlier visibility setting was different.
                    tbpTasks.Visibility = Utils.LayoutVisibility.Always
                    lciGridTasks.RestoreFromCustomization(tbpTasks)
                    lciGridTasks.Visibility = Utils.LayoutVisibility.Always

                    If lciAppointmentsBookedThisYear.IsHidden = True Then
                        lciAppointmentsBookedThisYear.RestoreFromCustomization(LayoutControlItem14, Utils.InsertType.Bottom)
                        lciAppointmentsBookedThisYear.Visibility = Utils.LayoutVisibility.Always
                    End If

                    _layoutversion = "4.0.0.0"
                    SaveLayout(False)
                End If

                If _layoutversion = "4.0.0.0" Then
                    If tbcClient.TabPages.FindByName("tbpCharts") Is Nothing Then
                        Dim tbpCharts = tbcClient.AddTabPage()
                        tbpCharts.Name = "tbpCharts"
                        tbpCharts.Text = "Charts"
                        tbpCharts.CaptionImage = My.Resources.statistic_16
                        DietChartsLayoutItem.RestoreFromCustomization(tbpCharts)
                    End If
                    _layoutversion = "4.3.0.0"
                    SaveLayout(False)
                End If

                If _layoutversion = "4.3.0.0" Then
                    If tbcClient.TabPages.FindByName("tbpBodyChart") Is Nothing Then
                        Dim tbpBodyChart = tbcClient.AddTabPage()
                        tbpBodyChart.Name = "tbpBodyChart"
                        tbpBodyChart.Text = "BodyChart"
                        tbpBodyChart.CaptionImage = My.Resources.BodyChartIcon
                        ' Practice types 3, 4, 7, 9 and 10 turn the body chart on and point the
                        ' default image at BodyChartMain.jpg in the application's startup folder.
                        ' Any other type gets the new page but hides it to customization straight
                        ' away.
                        Select Case My.MyApplication.MPS.PracticeType
                            Case 3, 4, 7, 9, 10
                                My.MyApplication.MPS.ShowBodyChart = True
                                My.MyApplication.MPS.DefaultBodyChart = System.IO.Path.Combine(Windows.Forms.Application.StartupPath, "BodyChartMain.jpg")
                            Case Else
                                tbcClient.TabPages.FindByName("tbpBodyChart").HideToCustomization()
                        End Select
                        ' The contact details page is reselected, so adding the new page does not
                        ' leave a different tab showing.
                        tbcClient.SelectedTabPage = tbpContactDetails
                    End If
                    _layoutversion = "4.3.1.0"
                    SaveLayout(False)
                End If

                If _layoutversion = "4.3.1.0" Then
                    If tbcClient.TabPages.FindByName("tbpBodyChart") Is Nothing Then
                        Dim tbpBodyChart = tbcClient.AddTabPage()
                        tbpBodyChart.Name = "tbpBodyChart"
                        tbpBodyChart.Text = "BodyChart"
                        tbpBodyChart.CaptionImage = My.Resources.BodyChartIcon
                        Select Case My.MyApplication.MPS.PracticeType
                            Case 3, 4, 7, 9, 10
                                My.MyApplication.MPS.ShowBodyChart = True
                                My.MyApplication.MPS.DefaultBodyChart = System.IO.Path.Combine(Windows.Forms.Application.StartupPath, "BodyChartMain.jpg")
                            Case Else
                                tbcClient.TabPages.FindByName("tbpBodyChart").HideToCustomization()
                        End Select
                        tbcClient.SelectedTabPage = tbpContactDetails
                    End If
                    _layoutversion = "5.0.0.0"
                    SaveLayout(False)
                End If

                If _layoutversion = "5.0.0.0" Then
                    HealthFundMemberID.RestoreFromCustomization(HFFamilyNumber, Utils.InsertType.Bottom)
                    _layoutversion = "5.1.0.0"
                    SaveLayout(False)
                End If

                If _layoutversion = "5.1.0.0" Then
                    ' If the DVA number item is hidden, the health care benefits group is restored
                    ' instead. It goes next to LayoutControlGroup8 when that group exists by name,
                    ' or else next to the contact details page when that page is visible.
                    ' Otherwise, three DVA items are restored to the right of the DVA number item.
                    If DVANumberLayoutItem.Visible = False Then
                        If HealthCareBenefitsLayoutGroup.Visible = False And Not IsNothing(ClientLayout.Items.FindByName("LayoutControlGroup8")) Then
                            HealthCareBenefitsLayoutGroup.RestoreFromCustomization(ClientLayout.Items.FindByName("LayoutControlGroup8"), Utils.InsertType.Right)
                        ElseIf HealthCareBenefitsLayoutGroup.Visible = False And tbpContactDetails.Visible = True Then
                            HealthCareBenefitsLayoutGroup.RestoreFromCustomization(tbpContactDetails, Utils.InsertType.Right)
                        End If
                    Else
                        ClaimantsLayoutItem.RestoreFromCustomization(DVANumberLayoutItem, Utils.InsertType.Right)
                        DVACardTypeLayoutItem.RestoreFromCustomization(DVANumberLayoutItem, Utils.InsertType.Right)
                        DVADisabilityLayoutItem.RestoreFromCustomization(DVANumberLayoutItem, Utils.InsertType.Right)
                    End If
                    If LayoutControlItem11.Visible = False Then
                        LayoutControlItem11.RestoreFromCustomization(LayoutControlItem12, Utils.InsertType.Left)
                    End If

                    ' This step does not set a version itself; the final assignment below stamps
                    ' it.
                    If GenderLayoutControlItem.Visible = False Then
                        GenderLayoutControlItem.RestoreFromCustomization(LayoutControlItem6, Utils.InsertType.Bottom)
                    End If

                End If

                'Do Not Delete
                _layoutversion = "5.2.0.0"
                SaveLayout(False)

            Catch ex As Exception
                _layoutversion = "5.2.0.0"
                SaveLayout(False)
                My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
            End Try

        End If

    End Sub

    ''' <summary>
    ''' These handlers assume the layout contains controls with these exact names and that each one
    ''' is a SpinEdit.
    ''' </summary>
    Private Sub AddPracticeSpecificCalculationHandlers()

        Select Case My.MyApplication.MPS.PracticeType

            ' Practice types 1 to 3 always get the calculations. Type 5 gets them only when
            ' PsychDietCalculations is enabled, and any other type gets none.
            Case 1, 2, 3
                'Height Weight BMI
                AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric1SpinEdit"), SpinEdit).EditValueChanged, AddressOf HeightWeight_EditValueChanged
                AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric2SpinEdit"), SpinEdit).EditValueChanged, AddressOf HeightWeight_EditValueChanged
                'Waist Hip WHR
                AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric4SpinEdit"), SpinEdit).EditValueChanged, AddressOf WaistHip_EditValueChanged
                AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric6SpinEdit"), SpinEdit).EditValueChanged, AddressOf WaistHip_EditValueChanged

            Case 5
                If My.MyApplication.MPS.PsychDietCalculations Then
                    'Height Weight BMI
                    AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric1SpinEdit"), SpinEdit).EditValueChanged, AddressOf HeightWeight_EditValueChanged
                    AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric2SpinEdit"), SpinEdit).EditValueChanged, AddressOf HeightWeight_EditValueChanged
                    'Waist Hip WHR
                    AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric4SpinEdit"), SpinEdit).EditValueChanged, AddressOf WaistHip_EditValueChanged
                    AddHandler DirectCast(ClientLayout.Controls.Item("CNumeric6SpinEdit"), SpinEdit).EditValueChanged, AddressOf WaistHip_EditValueChanged
                End If
        End Select


    End Sub

    Public Sub LoadClientViewLookups()
        ' Without a presenter, the call does nothing, including the table sync. With one, the
        ' maintenance tables are synced first, so the lookups the presenter reloads afterwards
        ' come from the freshly synced data.
        If Not presenter Is Nothing Then
            SyncMaintenanceTables()
            presenter.ReloadLookups()
        End If

    End Sub

    Private Sub ClientCustomCheckEdit1_CheckedChanged(sender As Object, e As EventArgs)
        ' Every toggle of this custom check box re-evaluates the case-closed state.
        CheckCaseClosed()
    End Sub

    Private Shared Sub SyncMaintenanceTables()
        ' This assumes a form named "MainForm" is open and is a MainForm. It then asks that form
        ' to sync the table group scoped to the client view.
        Dim ms As MainForm = My.Application.OpenForms("MainForm")
        ms.SyncGroup(MPSync.MPSync.ScopeGroup.ClientView)

    End Sub

    Private Sub ClientLayout_HideCustomization(sender As Object, e As EventArgs) Handles ClientLayout.HideCustomization
        ' When the customization window closes, the contact details page is selected again before
        ' the layout is saved.
        tbcClient.SelectedTabPage = tbpContactDetails
        SaveLayout(False)
    End Sub

    Private Sub ReminderCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles Email_ReminderCheckEdit.CheckedChanged, Phone_ReminderCheckEdit.CheckedChanged, SMS_ReminderCheckEdit.CheckedChanged
        ' Any of the email, phone or SMS reminder boxes sets the flag. Nothing in this code resets
        ' it to False.
        RemindersHaveChanged = True
    End Sub

    Public Property MostPreviousAppointment As XPCollection(Of Consultation)
        Get
            Return _mostPreviousConsult
        End Get
        Set(value As XPCollection(Of Consultation))
            ' The collection is stored before either branch runs, so the getter returns the new
            ' value even while the details are being refreshed. Nothing takes the clear path,
            ' which marks every field as having no previous value.
            _mostPreviousConsult = value
            If Not value Is Nothing Then
                SetPreviousConsultDetails()
            Else
                ClearPreviousConsultDetails()
            End If
        End Set
    End Property

    ''' <summary>
    ''' This sets the same information-level hint, Common.LastApptNA, on every numbered consultation
    ''' control of each kind. Each control name is built from a prefix, the index and a suffix; for
    ''' i = 2 the spin edit name is Common.CNumeric &amp; "2" &amp; Common.SpinEdit. If a quantity
    ''' field is zero, its loop does not run.
    ''' </summary>
    Private Sub ClearPreviousConsultDetails()
        For i As Integer = 1 To _consultSpinEditQty
            DxErrorProvider1.SetError(ClientLayout.Controls(
               String.Format("{0}{1}{2}", Common.CNumeric, i, Common.SpinEdit)), Common.LastApptNA, ErrorType.Information)
        Next

        ' Memo edits use the same naming pattern with the CText prefix and the MemoEdit suffix,
        ' numbered from 1 to _consultMemoEditQty.
        For i As Integer = 1 To _consultMemoEditQty
            DxErrorProvider1.SetError(ClientLayout.Controls(
               String.Format("{0}{1}{2}", Common.CText, i, Common.MemoEdit)), Common.LastApptNA, ErrorType.Information)
        Next

        ' Check edits follow the same pattern with the CBool prefix and the CheckEdit suffix,
        ' numbered from 1 to _consultCheckEditQty.
        For i As Integer = 1 To _consultCheckEditQty
            DxErrorProvider1.SetError(ClientLayout.Controls(
               String.Format("{0}{1}{2}", Common.CBool, i, Common.CheckEdit)), Common.LastApptNA, ErrorType.Information)
        Next

    End Sub
End Class
End Namespace
