' Applies the presenter's permission values to the client details screen and manages that screen's
' saved layout. LoadClientLayoutBasedOnPermissions reads the demographics, history, consultation
' and document permissions in that order. It passes each one to a helper that makes editors
' read-only or editable, shows or hides tab pages and layout items, and enables or disables
' buttons on the hosting ClientForm. The history and consultation helpers find their editors by
' composing a name from a prefix, a running index and a suffix and looking it up in ClientLayout.
' SaveLayout, ResetLayout and ShowCustomiseForm write, rebuild or let the user edit the
' ClientLayout arrangement stored as XML under userDir.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports Vintasoft.Imaging
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ClientPermissions
Imports vellaLix.BelteZa

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region " Properties "


#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Any exception is caught below and shown in a message box titled with this method's name. A
    ''' failure part way through leaves the earlier permission settings applied and the later ones
    ''' unapplied.
    ''' </summary>
    Private Sub LoadClientLayoutBasedOnPermissions()
        Try

            ' Only ReadOnly and Write change the demographic editors; any other value leaves them
            ' as they are.
            Select Case presenter.ClientDemographicsVisibility
                Case ClientDemographicVisibility.ReadOnly
                    SetDemographicControlsToReadOnly(True)
                Case ClientDemographicVisibility.Write
                    SetDemographicControlsToReadOnly(False)

            End Select

            'Can the user see the ClientHistory
            Select Case presenter.ClientHistoryVisibility
                ' Tab pages whose Tag is "ALLUSERS" are skipped in both branches, so their
                ' visibility never changes here. A page with no Tag counts as not "ALLUSERS" and
                ' is hidden or shown.
                Case ClientHistoryVisibility.Hide
                    '1 - Can not see history page
                    For Each child As DevExpress.XtraLayout.LayoutControlGroup In tbcClient.TabPages
                        If IsNothing(child.Tag) OrElse child.Tag.ToString() <> "ALLUSERS" Then
                            child.Visibility = LayoutVisibility.Never
                        End If
                    Next
                Case Else
                    '2- Can see history page
                    For Each child As DevExpress.XtraLayout.LayoutControlGroup In tbcClient.TabPages
                        If IsNothing(child.Tag) OrElse child.Tag.ToString() <> "ALLUSERS" Then
                            child.Visibility = LayoutVisibility.Always
                        End If
                    Next

                    ' These pages are flagged to appear in the layout customization form again
                    ' when history may be seen.
                    tbpAppointments.ShowInCustomizationForm = True
                    tbpHistory.ShowInCustomizationForm = True
                    grpMedicalHistory.ShowInCustomizationForm = True
                    tbpBodyChart.ShowInCustomizationForm = True
                    tbpDocuments.ShowInCustomizationForm = True

                    ' The practice-specific controls get the first history object, once alone and
                    ' once with the Client. ClientHistory must hold an object at index 0 when this
                    ' runs.
                    If Not PracticeSpecificControls Is Nothing Then
                        PracticeSpecificControls.LoadClient(ClientHistory.Object(0))
                        PracticeSpecificControls.LoadClient(ClientHistory.Object(0), Client)
                    End If
                    ' The body chart tab is only prepared when history is visible.
                    LoadBodyChartTab()
            End Select

            ' Editability is decided separately from visibility. Hide and any value other than
            ' ReadOnly or Write leave the history editors in their current state.
            If presenter.ClientHistoryVisibility = ClientHistoryVisibility.ReadOnly Then
                SetHistoryControlsToReadonly(True)
            ElseIf presenter.ClientHistoryVisibility = ClientHistoryVisibility.Write Then
                SetHistoryControlsToReadonly(False)
            End If

            ' Hide and ReadOnly both lock the consultation editors, and the three decline/approve
            ' values unlock them. Any other value changes nothing.
            Select Case presenter.ConsultationVisibility
                Case ClientConsultationVisibility.Hide,
                        ClientConsultationVisibility.ReadOnly
                    SetConsultationControlsToReadonly(True)
                Case ClientConsultationVisibility.DeclineConsultationODResult,
                        ClientConsultationVisibility.DeclineConsultationODHealth,
                        ClientConsultationVisibility.ApproveConsultationODHealth
                    SetConsultationControlsToReadonly(False)
            End Select

            'Enable Documents
            Select Case presenter.ClientPermissions.Documents
                ' Hide only hides the documents page and the document and contact items; buttons
                ' and grid options keep their current settings.
                Case ClientDocumentVisibility.Hide
                    AllowedToViewDocumentList(LayoutVisibility.Never)
                Case ClientDocumentVisibility.ReadOnly
                    AllowedToViewDocumentList(LayoutVisibility.Always)
                    ' In read-only mode both grids refuse new rows, deletes, cell edits and
                    ' dropped files.
                    gvDocuments.OptionsBehavior.AllowAddRows = DefaultBoolean.False
                    gvDocuments.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
                    gvDocuments.OptionsBehavior.Editable = False
                    grdDocuments.AllowDrop = False

                    gvContacts.OptionsBehavior.AllowAddRows = DefaultBoolean.False
                    gvContacts.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
                    gvContacts.OptionsBehavior.Editable = False
                    grdContacts.AllowDrop = False


                    ' DirectCast expects this control to be hosted on a ClientForm. If it is not,
                    ' the cast fails and the Catch below reports it, skipping the remaining
                    ' settings.
                    DirectCast(ParentForm, ClientForm).barbtnitmAuditLog.Enabled = False
                    DirectCast(ParentForm, ClientForm).barbtnitmPrintClientDetails.Enabled = False
                    DirectCast(ParentForm, ClientForm).barbtnitmPrintConsultations.Enabled = False
                    DirectCast(ParentForm, ClientForm).barbtnItmPrintHistory.Enabled = False
                    DirectCast(ParentForm, ClientForm).bbiGenogram.Enabled = False

                    ' Only the first button of each button editor is disabled, which is the one
                    ' these columns and editors use for their action.
                    DirectCast(colDelete.ColumnEdit, RepositoryItemButtonEdit).Buttons(0).Enabled = False
                    DirectCast(colDeletePhoneEmail.ColumnEdit, RepositoryItemButtonEdit).Buttons(0).Enabled = False
                    btnPrintDoc.Buttons(0).Enabled = False
                    btnEdit.Buttons(0).Enabled = False
                    btnOpenDoc.Buttons(0).Enabled = False
                    btnFileInfo1.Buttons(0).Enabled = False
                    ddDescriptionEdit.Buttons(0).Enabled = False
                    btnPrint.Buttons(0).Enabled = False

                    btnPrintAllContacts.Enabled = False
                    btnPrintAllDocs.Enabled = False

                    colOwner1.ColumnEdit.ReadOnly = True


                ' NoDeleting and All are handled alike. Deleting rows and the two delete buttons
                ' depend only on CanDeleteDocs, not on which of these values was given.
                Case ClientDocumentVisibility.NoDeleting,
                        ClientDocumentVisibility.All
                    AllowedToViewDocumentList(LayoutVisibility.Always)
                    gvDocuments.OptionsBehavior.AllowAddRows = DefaultBoolean.True
                    gvDocuments.OptionsBehavior.AllowDeleteRows = If(CanDeleteDocs, DefaultBoolean.True, DefaultBoolean.False)
                    gvDocuments.OptionsBehavior.Editable = True
                    grdDocuments.AllowDrop = True

                    gvContacts.OptionsBehavior.AllowAddRows = DefaultBoolean.True
                    gvContacts.OptionsBehavior.AllowDeleteRows = If(CanDeleteDocs, DefaultBoolean.True, DefaultBoolean.False)
                    gvContacts.OptionsBehavior.Editable = True
                    grdContacts.AllowDrop = True

                    DirectCast(ParentForm, ClientForm).barbtnitmAuditLog.Enabled = True
                    DirectCast(ParentForm, ClientForm).barbtnitmPrintClientDetails.Enabled = True
                    DirectCast(ParentForm, ClientForm).barbtnitmPrintConsultations.Enabled = True
                    DirectCast(ParentForm, ClientForm).barbtnItmPrintHistory.Enabled = True
                    DirectCast(ParentForm, ClientForm).bbiGenogram.Enabled = True

                    DirectCast(colDelete.ColumnEdit, RepositoryItemButtonEdit).Buttons(0).Enabled = CanDeleteDocs
                    DirectCast(colDeletePhoneEmail.ColumnEdit, RepositoryItemButtonEdit).Buttons(0).Enabled = CanDeleteDocs
                    btnPrintDoc.Buttons(0).Enabled = True
                    btnEdit.Buttons(0).Enabled = True
                    btnOpenDoc.Buttons(0).Enabled = True
                    btnFileInfo1.Buttons(0).Enabled = True
                    ddDescriptionEdit.Buttons(0).Enabled = True
                    btnPrint.Buttons(0).Enabled = True

                    btnPrintAllContacts.Enabled = True
                    btnPrintAllDocs.Enabled = True

                    ' These settings undo the read-only branch, so switching permissions while the
                    ' view is open restores editing.
                    colOwner1.ColumnEdit.ReadOnly = False
            End Select


        Catch ex As Exception

            XtraMessageBox.Show(ex.Message, "LoadClientLayoutBasedOnPermissions")
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the practice setting ShowBodyChart is on and a page named tbpBodyChart
    ''' exists. The BodyChart control is created on the first call only; later calls just reset the
    ''' icon and restore the page.
    ''' </summary>
    Private Sub LoadBodyChartTab()
        'Load Body chart image.
        If My.MyApplication.MPS.ShowBodyChart AndAlso tbcClient.TabPages.FindByName("tbpBodyChart") IsNot Nothing Then
            CType(tbcClient.TabPages.FindByName("tbpBodyChart"), DevExpress.XtraLayout.LayoutGroup).CaptionImage = My.Resources.BodyChartIcon
            tbcClient.TabPages.FindByName("tbpBodyChart").RestoreFromCustomization()
            If IsNothing(BodyChart) Then
                ' The chart is built with the presenter's LocalSaveLocation, and the same location
                ' is reloaded below.
                BodyChart = New BodyChart(presenter.LocalSaveLocation)

                'sets the visibility of the bodychart control...
                Dim layoutitem1 As LayoutControlItem = New LayoutControlItem()

                Dim strLayoutItemname As String = "BodyChartLayoutItem"
                layoutitem1.Name = strLayoutItemname
                ' The new item is placed among the hidden items first, so RestoreFromCustomization
                ' below can move it into the body chart page.
                ClientLayout.HiddenItems.AddRange(New BaseLayoutItem() {layoutitem1})

                layoutitem1.Control = BodyChart
                layoutitem1.Text = strLayoutItemname
                layoutitem1.TextVisible = False
                layoutitem1.CustomizationFormText = strLayoutItemname
                ' The control name becomes "BodyChartLayoutItemControl", the item name with
                ' "Control" appended.
                layoutitem1.Control.Name = String.Format("{0}Control", strLayoutItemname)
                layoutitem1.RestoreFromCustomization(tbpBodyChart)

                ' Existing viewer images are cleared and disposed before the client's images are
                ' loaded, so no old image stays in the viewer.
                BodyChart.pageImageViewer.Images.ClearAndDisposeItems()
                BodyChart.LoadClient(presenter.LocalSaveLocation)

            End If

        End If

    End Sub


    ''' <summary>
    ''' Gives the documents page and every document and contact list item and button the same
    ''' visibility, so they are hidden or shown together.
    ''' </summary>
    Private Sub AllowedToViewDocumentList(Visibility As DevExpress.XtraLayout.Utils.LayoutVisibility)
        tbpDocuments.Visibility = Visibility
        DocumentsLayoutControlItem.Visibility = Visibility
        btnAddDocLayoutItem.Visibility = Visibility
        btnPrintAllContactsLayoutItem.Visibility = Visibility


        ContactsLayoutControlItem.Visibility = Visibility


        btnAddPhoneLayoutItem.Visibility = Visibility
        btnPrintAllDocs_LayoutItem.Visibility = Visibility


    End Sub

    ''' <summary>
    ''' Editors are looked up by names built as prefix, index and suffix, with the index running
    ''' from 1 to each quantity field. For example, index 2 gives STR__HText &amp; "2" &amp;
    ''' STR__MemoEdit. Each looked-up control must exist with the matching editor type for the casts
    ''' to succeed.
    ''' </summary>
    Private Sub SetHistoryControlsToReadonly(ByVal Read_Only As Boolean)


        For intcount As Integer = 1 To _historyMemoEditQty
            Dim strMemoEditPrefix As String = String.Format("{0}{1}{2}", STR__HText, intcount, STR__MemoEdit)
            Dim objMemo As Control = ClientLayout.GetControlByName(strMemoEditPrefix)

            ' If the first memo already has the requested state, the method returns at once. This
            ' assumes every history editor and grid already matches, so the check, spin and date
            ' editors and the three grids are not touched.
            If intcount = 1 Then
                If CType(objMemo, ClientViewMemoEdit).ReadOnly = Read_Only Then Exit Sub
            End If

            CType(objMemo, ClientViewMemoEdit).ReadOnly = Read_Only
        Next

        For intcount As Integer = 1 To _historyCheckEditQty
            Dim strBoolEditPrefix As String = String.Format("{0}{1}{2}", STR__HBool, intcount, STR__CheckEdit)
            Dim objBool As Control = ClientLayout.GetControlByName(strBoolEditPrefix)
            ' The editor's Properties is set through its RepositoryItem base to switch ReadOnly.
            CType(CType(objBool, CheckEdit).Properties, RepositoryItem).ReadOnly = Read_Only
        Next

        For intcount As Integer = 1 To _historySpinEditQty
            Dim strSpinEditPrefix As String = String.Format("{0}{1}{2}", STR__HNumeric, intcount, STR__SpinEdit)
            Dim objNumeric As Control = ClientLayout.GetControlByName(strSpinEditPrefix)
            CType(CType(objNumeric, SpinEdit).Properties, RepositoryItem).ReadOnly = Read_Only
        Next


        For intcount As Integer = 1 To _historyDateEditQty
            Dim strDateEditPrefix As String = String.Format("{0}{1}{2}", STR__HDate, intcount, STR__DateEdit)
            Dim objDate As Control = ClientLayout.GetControlByName(strDateEditPrefix)
            CType(CType(objDate, DateEdit).Properties, RepositoryItem).ReadOnly = Read_Only
        Next
        ' These grids are reached only when the early exit above did not fire.
        gvClientMedicalConditions.OptionsBehavior.ReadOnly = Read_Only
        gvClientSupplements.OptionsBehavior.ReadOnly = Read_Only
        gvMedication.OptionsBehavior.ReadOnly = Read_Only
    End Sub

    ''' <summary>
    ''' Uses the same name-building scheme as the history version with the consultation prefixes. It
    ''' covers memo, check and spin editors only, with no date editors or grids.
    ''' </summary>
    Private Sub SetConsultationControlsToReadonly(ByVal Read_Only As Boolean)


        For intcount As Integer = 1 To _consultMemoEditQty
            Dim strMemoEditPrefix As String = String.Format("{0}{1}{2}", STR__CText, intcount, STR__MemoEdit)
            Dim objMemo As Control = ClientLayout.GetControlByName(strMemoEditPrefix)

            ' When the first consultation memo already matches the requested state, all remaining
            ' consultation editors are assumed to match and are skipped.
            If intcount = 1 AndAlso CType(objMemo, ClientViewMemoEdit).ReadOnly = Read_Only Then
                Exit Sub
            End If

            CType(objMemo, ClientViewMemoEdit).ReadOnly = Read_Only
        Next

        For intcount As Integer = 1 To _consultCheckEditQty
            Dim strBoolEditPrefix As String = String.Format("{0}{1}{2}", STR__CBool, intcount, STR__CheckEdit)
            Dim objBool As Control = ClientLayout.GetControlByName(strBoolEditPrefix)
            CType(CType(objBool, CheckEdit).Properties, RepositoryItem).ReadOnly = Read_Only
        Next

        For intcount As Integer = 1 To _consultSpinEditQty
            Dim strSpinEditPrefix As String = String.Format("{0}{1}{2}", STR__CNumeric, intcount, STR__SpinEdit)
            Dim objNumeric As Control = ClientLayout.GetControlByName(strSpinEditPrefix)
            CType(CType(objNumeric, SpinEdit).Properties, RepositoryItem).ReadOnly = Read_Only
        Next

    End Sub


    ''' <summary>
    ''' Editors get ReadOnly = Read_Only, while buttons get Enabled = Not Read_Only, so a read-only
    ''' view also loses the verify, claimant, image and SLK actions.
    ''' </summary>
    Private Sub SetDemographicControlsToReadOnly(ByVal Read_Only As Boolean)
        ClientTitleGUIDLookUpEdit.ReadOnly = Read_Only
        FirstNameTextEdit.ReadOnly = Read_Only
        LastNameTextEdit.ReadOnly = Read_Only
        dteDOB.ReadOnly = Read_Only
        EthnicityLookUpEdit.ReadOnly = Read_Only
        ddGender.ReadOnly = Read_Only
        gvAddress.OptionsBehavior.ReadOnly = Read_Only
        gvEmail.OptionsBehavior.ReadOnly = Read_Only
        gvPhone.OptionsBehavior.ReadOnly = Read_Only
        gvReferral2.OptionsBehavior.ReadOnly = Read_Only
        ' For this grid both ReadOnly and Editable are switched, rather than ReadOnly alone as for
        ' the address, email and phone grids.
        gvReferral2.OptionsBehavior.Editable = Not Read_Only
        NotesMemoEdit.ReadOnly = Read_Only
        OccupationGUIDLookUpEdit.ReadOnly = Read_Only
        OccupationMemoEdit.ReadOnly = Read_Only
        ddMaritalStatus.ReadOnly = Read_Only
        ddReferredByClient.ReadOnly = Read_Only

        btnAddImage.Enabled = Not Read_Only
        PreferredNameTextEdit.ReadOnly = Read_Only

        PaymentTypeIDLookUpEdit.ReadOnly = Read_Only
        ThirdPartyBillLookupEdit.ReadOnly = Read_Only
        SMS_ReminderCheckEdit.ReadOnly = Read_Only
        Email_ReminderCheckEdit.ReadOnly = Read_Only
        Phone_ReminderCheckEdit.ReadOnly = Read_Only
        BenefitTypeLookup.ReadOnly = Read_Only
        HealthFundIDLookUpEdit.ReadOnly = Read_Only
        HealthFundMemberIDTextEdit.ReadOnly = Read_Only

        MedicareNoTextEdit.ReadOnly = Read_Only
        MedicareDetailsLastVerifiedDate.ReadOnly = Read_Only
        MedicareExpiryDateEdit.ReadOnly = Read_Only
        MedicareReferenceNumberList.ReadOnly = Read_Only

        NDISNumberTextEdit.ReadOnly = Read_Only
        DeceasedCheckEdit.ReadOnly = Read_Only
        PrivacyFormCheckEdit.ReadOnly = Read_Only



        btnDVAVerify.Enabled = Not Read_Only
        btnClaimants.Enabled = Not Read_Only
        btnMedicareVerify.Enabled = Not Read_Only
        btnGenerateSLK.Enabled = Not Read_Only
        HealthIdentifierTextEdit.ReadOnly = Read_Only


        chkMailingList.ReadOnly = Read_Only

        grdConsultationType.Properties.ReadOnly = Read_Only

        ' The red flag editors are found by name in ClientLayout.Controls. Both must be present
        ' with these types, or the cast or member access fails.
        CType(ClientLayout.Controls("RedFlagCheckEdit"), DevExpress.XtraEditors.CheckEdit).ReadOnly = Read_Only
        CType(ClientLayout.Controls("RedFlagNote"), DevExpress.XtraEditors.TextEdit).ReadOnly = Read_Only

        ' The editors inside hiLookup follow the same read-only state as the demographic fields.
        hiLookup.DOBControl.ReadOnly = Read_Only
        hiLookup.DVANumberControl.ReadOnly = Read_Only
        hiLookup.FirstNameControl.ReadOnly = Read_Only
        hiLookup.GenderControl.ReadOnly = Read_Only
        hiLookup.LastNameControl.ReadOnly = Read_Only
        hiLookup.MedicareIRNControl.ReadOnly = Read_Only
        hiLookup.MedicareNumberControl.ReadOnly = Read_Only

    End Sub

    ''' <summary>
    ''' Marks layout items as read-only when their Text is listed by
    ''' ClientLayoutHelper.NonEditableControlList. The match is on the exact runtime type name, so
    ''' only plain CheckEdit, SpinEdit and MemoEdit are handled, and other types, derived ones
    ''' included, are left as is. It only ever sets ReadOnly to True and never clears it.
    ''' </summary>
    Private Sub SetupNonEditableControls()


        Dim arrNonEditableControls As ArrayList = ClientLayoutHelper.NonEditableControlList()
        For Each item As BaseLayoutItem In ClientLayout.Items
            If TypeOf item Is LayoutControlItem Then
                If arrNonEditableControls.Contains(item.Text) Then

                    'ControlType
                    Select Case CType(item, LayoutControlItem).Control.GetType().ToString()
                        Case "DevExpress.XtraEditors.CheckEdit"

                            CType(CType(item, LayoutControlItem).Control, CheckEdit).Properties.ReadOnly = True
                        Case "DevExpress.XtraEditors.SpinEdit"
                            CType(CType(item, LayoutControlItem).Control, SpinEdit).Properties.ReadOnly = True
                        Case "DevExpress.XtraEditors.MemoEdit"
                            CType(CType(item, LayoutControlItem).Control, MemoEdit).Properties.ReadOnly = True
                    End Select

                End If
            End If
        Next

    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The directory is created outside the Try, so a failure there reaches the caller, while any
    ''' error while saving the XML is swallowed.
    ''' </summary>
    Friend Sub SaveLayout(BackupCopyOnly As Boolean)
        If Not My.Computer.FileSystem.DirectoryExists(userDir) Then
            My.Computer.FileSystem.CreateDirectory(userDir)
        End If

        Try
            Dim strLayoutFullPath As String
            If BackupCopyOnly Then
                ' Backup names carry a timestamp down to the second, so two backups made in the
                ' same second share one file name.
                strLayoutFullPath = userDir & "\" & "ClientDetailsLayout_Backup_" & Format(Now, "yyyyMMddHHmmss") & ".xml"
            Else
                ' When not a backup, the layout goes to clientDetailsLayout, the file used as the
                ' current layout.
                strLayoutFullPath = clientDetailsLayout
            End If
            ClientLayout.SaveLayoutToXml(strLayoutFullPath)
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Changes made in the customization form are written to disk only when SaveLayout is called.
    ''' </summary>
    Friend Sub ShowCustomiseForm()
        ClientLayout.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' The current layout is deleted first. The layout is then restored from the file
    ''' ClientLayoutHelper returns, or from the designer default when it returns an empty path. It
    ''' is saved as the current layout so the next load finds it.
    ''' </summary>
    Friend Sub ResetLayout()
        ClientLayoutHelper.DeleteCurrentLayout()
        Dim strRestoreFile As String = ClientLayoutHelper.GetLayoutFile()
        If strRestoreFile <> String.Empty Then
            ClientLayout.RestoreLayoutFromXml(strRestoreFile)
        Else
            ClientLayout.RestoreDefaultLayout()
        End If
        SaveLayout(False)
    End Sub

#End Region

    ''' <summary>
    ''' Joins the first and last name text boxes with one space. An empty first name gives a leading
    ''' space.
    ''' </summary>
    Public ReadOnly Property ClientFullName() As String
        Get
            Return String.Format("{0} {1}", FirstNameTextEdit.Text, LastNameTextEdit.Text)
        End Get
    End Property
    ''' <summary>
    ''' Does nothing until a presenter has been assigned; otherwise the presenter loads the
    ''' contacts.
    ''' </summary>
    Private Sub LoadContacts()
        If presenter Is Nothing Then Exit Sub
        presenter.LoadContacts()
    End Sub
End Class
End Namespace
