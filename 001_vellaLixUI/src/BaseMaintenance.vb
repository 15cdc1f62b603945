' Hosts one maintenance list at a time inside a form. A name string picks which list control to
' build, checks view and edit permissions where required, docks the control in the panel and tunes
' its grid view. Switching lists or closing the form first saves the current grid's layout to a
' per-list key under the current user's registry and offers to apply unsaved changes. A new load
' then restores that list's stored layout. Apply, OK, Cancel, export, print and related-records
' actions go to the loaded control through IMaintenanceControlGrid, and the form serves the
' controls back through IBaseMaintenance with the linked-records dialog for integer or Guid keys.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraGrid
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.Data
Imports DevExpress.Data


Namespace vellaLix.UI
''' <summary>
''' Holds a single loaded list control in ctl. Most button handlers and the ShowAutoFilterRow setter
''' act on ctl directly, so they expect SetControl to have loaded a list first.
''' </summary>
Public Class BaseMaintenance
    Implements IBaseMaintenance

    ''' <summary>
    ''' Created in the Load handler with this form passed in as its view.
    ''' </summary>
    Private basePresenter As BaseMaintenancePresenter
    ''' <summary>
    ''' AppComponent name of the list last requested through SetControl. It is appended to
    ''' regLayoutLocation to form the per-list layout key, e.g. the base path followed by
    ''' "ItemsView".
    ''' </summary>
    Private activeMaintenanceControl As String
    ''' <summary>
    ''' The list control currently in use, assigned inside LoadControl's Select Case. It stays
    ''' Nothing until the first control is built.
    ''' </summary>
    Private ctl As IMaintenanceControlGrid
    ''' <summary>
    ''' Base key under the current user's registry hive. It already ends in a backslash, so the list
    ''' name can be appended with no separator.
    ''' </summary>
    Private Const regLayoutLocation As String = "Software\symeLin\vellaLix\layouts\maintenance\"

    Public Sub New()
        InitializeComponent()
        Me.Icon = My.Resources.bpa
    End Sub

    ''' <summary>
    ''' Shared so that grids elsewhere can get the main form's find-panel setup without an instance
    ''' of this form.
    ''' </summary>
    Public Shared Sub ShowFindPanelAndDisableFilters(theGrid As GridView)
        MainForm.GridShowFindPanelAndDisableFilters(theGrid)
    End Sub

    ''' <summary>
    ''' The layout is saved before the unsaved-changes prompt, so it is kept even when the user then
    ''' cancels the close. Yes applies the changes, No lets the close go ahead without applying, and
    ''' Cancel keeps the form open through e.Cancel.
    ''' </summary>
    Private Sub BaseMaintenance_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(ctl) Then
            ' Save QuickSearch LayoutLocation from Main grid
            SaveGridLayout()

            If ctl.HasChanges Then
                Select Case XtraMessageBox.Show("Save changes?", "Unsaved changes in list", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                    Case Windows.Forms.DialogResult.Yes
                        ApplyChanges()
                    Case Windows.Forms.DialogResult.No

                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        End If


    End Sub

    Private Sub BaseMaintenance_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The presenter is built on load rather than in New, receiving this form as its view.
        Me.basePresenter = New BaseMaintenancePresenter(Me)
        With DataNavigator1.Buttons
            .Remove.Hint = "Delete"
            .Append.Hint = "Add"
            .Next.Hint = "Next"
            .Prev.Hint = "Previous"
            .CancelEdit.Hint = "Cancel changes"
            .EndEdit.Hint = "Save"
            .First.Hint = "First record"
            .Last.Hint = "Last record"
        End With
    End Sub

    ''' <summary>
    ''' Shows the permission IDs exactly as passed, e.g. "3020/3021", on a second line of the
    ''' message.
    ''' </summary>
    Private Sub FailedPermissionPopup(PermissionID As String)
        XtraMessageBox.Show(String.Format("Permission to carry out the selected action is denied{0}Please see your vellaLix Administrator. (Permission/s: {1})", vbCrLf, PermissionID), "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Builds the control for the given name and returns True once it is docked and its grid is set
    ''' up. A False return means a permission check failed, the name was unknown, or the grid tuning
    ''' threw. The panel is emptied first, so an early False return for a permission or unknown name
    ''' leaves it empty. The button states are reset before each case, and some cases then narrow
    ''' them.
    ''' </summary>
    Private Function LoadControl(MaintenanceControl As String) As Boolean
        RemoveExistingUserControl()
        btnApply.Enabled = True
        btnOK.Enabled = True
        btnRelatedRecords.Visible = True
        btnRelatedRecords.Enabled = True

        ' Each case creates its view with this form as host and picks the header icon. A few cases
        ' also disable or hide the related-records button for that list.
        Select Case MaintenanceControl
            Case "AccountView"
                ctl = New AccountView(Me)
                icoMaintenance.Image = My.Resources.Backup16
            Case "ItemsView"
                ' 3020 = View Items
                ' 3021 = Edit Items
                If Not MainForm.PermittedToRun(3020, True) And Not MainForm.PermittedToRun(3021, True) Then
                    FailedPermissionPopup("3020/3021")
                    Return False
                End If
                ctl = New ItemsView(Me)
                icoMaintenance.Image = My.Resources.accounting_24
            Case "TitlesView"
                ctl = New TitlesView(Me)
                icoMaintenance.Image = My.Resources.sphere_24
            Case "ReferrersMainView", "ReferrersView"
                ' 3000 = View Referrers
                ' 3001 = Edit Referrers
                If Not MainForm.PermittedToRun(3000, True) And Not MainForm.PermittedToRun(3001, True) Then
                    FailedPermissionPopup("3000/3001")
                    Return False
                End If
                ctl = New ReferrersView(Me)
                icoMaintenance.Image = My.Resources.execute_24
            Case "ReferralSourceView"
                ctl = New ReferralSourceView(Me)
                icoMaintenance.Image = My.Resources.execute_24
            Case "HealthFundView"
                ctl = New HealthFundView(Me)
                icoMaintenance.Image = My.Resources.nurse_24
            Case "ReferralReasonView"
                ctl = New ReferralReasonView(Me)
                icoMaintenance.Image = My.Resources.execute_info_24
            Case "SupplementsView"
                ctl = New SupplementsView(Me)
                icoMaintenance.Image = My.Resources.fix_24
            Case "MedicalConditionsView"
                ctl = New MedicalConditionsView(Me)
                icoMaintenance.Image = My.Resources.band_aid_24
            Case "MeetingTypeView"
                ctl = New MeetingTypeView(Me)
                icoMaintenance.Image = My.Resources.conciliation_info_24
            Case "PhoneTypesView"
                ctl = New PhoneTypesView(Me)
                icoMaintenance.Image = My.Resources.commutator_info_24
            Case "PaymentTypesView"
                ctl = New PaymentTypesView(Me)
                icoMaintenance.Image = My.Resources.payment_info_24
            Case "StateRegionView"
                ctl = New StateRegionView(Me)
                icoMaintenance.Image = My.Resources.Region_24
            Case "OccupationsView"
                ctl = New OccupationsView(Me)
                icoMaintenance.Image = My.Resources.labor_24
            Case "PostcodesView"
                ctl = New PostcodesView(Me)
                icoMaintenance.Image = My.Resources.mail_next_24
            Case "MedicationsView"
                ctl = New MedicationsView(Me)
                icoMaintenance.Image = My.Resources.quarantine_24
            Case "CancellationReasonView"
                ctl = New CancellationReasonView(Me)
                icoMaintenance.Image = My.Resources.cancel_24
            Case "ThirdPartyBillersView"
                ctl = New ThirdPartyBillersView(Me)
                icoMaintenance.Image = My.Resources.group_info_24
            Case "EthnicityView"  ' Ethnicity
                ctl = New EthnicityView(Me)
                icoMaintenance.Image = My.Resources.world_24
            Case "BenefitTypesView" 'Centrelink Benefit Types
                ctl = New BenefitTypesView(Me)
                icoMaintenance.Image = My.Resources.provider_24
            Case "MaritalStatusView"
                ctl = New MaritalStatusView(Me)
                icoMaintenance.Image = My.Resources.conciliation_24
            Case "CategoryExpensesView"
                ctl = New CategoryExpensesView(Me)
                icoMaintenance.Image = My.Resources.document_config_24
            Case "CustomListView"
                ctl = New CustomListView(Me)
                icoMaintenance.Image = My.Resources.provider_24
            Case "CustomListItemView"
                ctl = New CustomListItemView(Me)
                icoMaintenance.Image = My.Resources.provider_24
            Case "CustomListFieldView"
                ctl = New CustomListFieldView(Me)
                icoMaintenance.Image = My.Resources.provider_24
            Case "GSTCodeView"
                ctl = New GSTCodeView(Me)
                icoMaintenance.Image = My.Resources.calculator_config_24
            Case "HolidayView"
                ctl = New HolidayView(Me)
                icoMaintenance.Image = My.Resources.calendar_day24
                btnRelatedRecords.Enabled = False
            Case "ClientBulkEditView"
                ' This check goes through PermissionsManager and shows its own error text instead
                ' of FailedPermissionPopup.
                If PermissionsManager.HasPermission4000() Then
                    ctl = New ClientBulkEditView(Me)
                    icoMaintenance.Image = My.Resources.BulkEdit_24
                    btnRelatedRecords.Enabled = False
                Else
                    XtraMessageBox.Show("You must have permission to View all Clients (Permission 4000) prior to accessing this screen", "Permission required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Case "SnippetsView"
                ctl = New SnippetsView(Me)
                icoMaintenance.Image = My.Resources.document_write_24
            Case "SnippetCategoryView"
                ctl = New SnippetCategoryView(Me)
                icoMaintenance.Image = My.Resources.document_write_24
            Case "ReportsView"
                ctl = New ReportsView(Me)
                icoMaintenance.Image = My.Resources.spread_sheet_24
                btnRelatedRecords.Enabled = False
            Case "TaskTemplatesView"
                ' 3010 = View Task Templates
                ' 3011 = Edit Task Templates
                If Not MainForm.PermittedToRun(3010, True) And Not MainForm.PermittedToRun(3011, True) Then
                    FailedPermissionPopup("3010/3011")
                    Return False
                End If
                ctl = New TaskTemplateView(Me)
                icoMaintenance.Image = My.Resources.cabinet_24
            Case "SegmentView"
                ctl = New SegmentView(Me)
                icoMaintenance.Image = My.Resources.MailChimp16
            Case "ClientSegmentView"
                ctl = New ClientSegmentView(Me)
                icoMaintenance.Image = My.Resources.MailChimp16
                btnRelatedRecords.Enabled = False
            Case "AppointmentStatusView"
                ctl = New AppointmentStatusView(Me)
                icoMaintenance.Image = My.Resources.document_write_24
            Case "ClientHILookupView"
                ' When this check fails, the form itself shows no popup, unlike the other guarded
                ' lists.
                If Not MainForm.PermittedToRun(1030, False) Then
                    Return False
                Else
                    ctl = New ClientHILookupView(Me)
                    icoMaintenance.Image = My.Resources.BulkEdit_24
                End If
            Case "MBSView"
                ctl = New MBSView(Me)
                btnRelatedRecords.Visible = False
                icoMaintenance.Image = My.Resources.band_aid_24
            Case "DVAView"
                ctl = New DVAView(Me)
                btnRelatedRecords.Visible = False
                icoMaintenance.Image = My.Resources.band_aid_24
            Case "AuthGroupView"
                ctl = New AuthGroupView(Me)
                icoMaintenance.Image = My.Resources.document_write_24
            Case "ReminderTemplateView"
                ctl = New ReminderTemplateView(Me)
                icoMaintenance.Image = My.Resources.document_write_24
            ' An unrecognised name builds nothing and leaves the panel empty.
            Case Else
                Return False
        End Select

        ' Every list view must be a UserControl, because it is cast to one here to dock it and add
        ' it to the panel.
        CType(ctl, UserControl).Dock = DockStyle.Fill
        PanelControl1.Controls.Add(CType(ctl, UserControl))

        ' This list has no grid, so it returns before the grid lookup. chkAutofilter keeps
        ' whatever visibility the previous list left, because it is only set inside the Try below.
        If MaintenanceControl = "ThirdPartyBillersView" Then
            ' do nothing - no grid used on Billers View
            Return True
        Else
            ' Any failure to find the named grid control or its first view is caught and reported
            ' as a failed load. SetControl then skips restoring the saved layout.
            Try
                ' shows the filter row at the top for certain grids
                'Set position of New Item Row
                'Remove Group panel.
                'Then set default sort.
                chkAutofilter.Visible = True

                ' The grid is found by control name, and the path differs by list. Some views nest
                ' MaintenanceGridControl inside LayoutControl1, while others hold it directly.
                Select Case MaintenanceControl
                    Case "ReferrersMainView"
                        ' Hide filter button for this control
                        Dim rview As GridView = CType(CType(ctl, UserControl).Controls.Item("LayoutControl1").Controls.Item("MaintenanceGridControl"), DevExpress.XtraGrid.GridControl).Views(0)
                        rview.OptionsView.NewItemRowPosition = NewItemRowPosition.None
                        rview.OptionsView.ShowGroupPanel = False
                        chkAutofilter.Visible = False

                    Case "ReminderTemplateView", "ItemsView"
                        Dim rview As GridView = CType(CType(ctl, UserControl).Controls.Item("LayoutControl1").Controls.Item("MaintenanceGridControl"), DevExpress.XtraGrid.GridControl).Views(0)
                        rview.OptionsView.NewItemRowPosition = NewItemRowPosition.Top
                        rview.OptionsView.ShowGroupPanel = False
                        chkAutofilter.Visible = False
                        CType(ctl, UserControl).BringToFront()
                        ForceRefresh()
                        ForceRefresh()


                    ' These lists keep their own group panel and sort settings; only the inline
                    ' new-item row is turned off.
                    Case "ClientBulkEditView", "MBSView", "AuthGroupView"
                        With CType(CType(CType(ctl, UserControl).Controls.Item("MaintenanceGridControl"), DevExpress.XtraGrid.GridControl).Views(0), GridView)
                            .OptionsView.NewItemRowPosition = NewItemRowPosition.None
                        End With
                    Case Else
                        ' Default tuning for all remaining lists: new rows at the top, no group
                        ' panel, and an ascending sort on the second column (index 1) by its
                        ' displayed text. A column whose editor shows text for a stored value
                        ' therefore sorts by that text. A grid with fewer than two columns throws
                        ' here and the load returns False.
                        Dim aview As GridView = CType(CType(ctl, UserControl).Controls.Item("MaintenanceGridControl"), DevExpress.XtraGrid.GridControl).Views(0)
                        aview.OptionsView.NewItemRowPosition = NewItemRowPosition.Top
                        aview.OptionsView.ShowGroupPanel = False
                        aview.Columns(1).SortMode = ColumnSortMode.DisplayText
                        aview.Columns(1).SortOrder = ColumnSortOrder.Ascending
                End Select
            Catch ex As Exception
                Return False
            End Try
        End If
        Return True
    End Function


    '
    ' This subroutine is invoked to set the control to be displayed in the client area of the form
    ' (Called by the MainForm when driving the Maintenance Screen.
    ' 
    Public Sub SetControl(MaintenanceItm As MaintenanceItems)

        ' Before loading in the new grid, 
        ' Save changes to previous field, and give the opportunity to not switch out if required
        If Not ctl Is Nothing Then
            ' Save QuickSearch LayoutLocation from Main grid
            SaveGridLayout()

            ' The user is asked only when the outgoing list reports changes. Cancel leaves the
            ' current list in place and skips the new load, though its layout has already been
            ' saved by then.
            If ctl.HasChanges Then
                Select Case XtraMessageBox.Show("Save changes?", "Unsaved changes in list", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    Case Windows.Forms.DialogResult.Yes
                        ApplyChanges()
                    Case Windows.Forms.DialogResult.No

                End Select
            End If
        End If

        ' When the item is Nothing, the method stops after the save and prompt, and the current
        ' list stays on screen.
        If Not IsNothing(MaintenanceItm) Then
            lblTitle.Text = MaintenanceItm.MaintenanceItemDescription
            lblDescription.Text = MaintenanceItm.MaintenanceItemDescriptionLong
            ' The AppComponent string is both the selector for LoadControl and the suffix of the
            ' registry layout key.
            activeMaintenanceControl = MaintenanceItm.AppComponent
            ' Add user control to screen 

            If LoadControl(activeMaintenanceControl) Then
                ' restore QuickSearch LayoutLocation for Main grid
                RestoreGridLayout()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Clears the panel. The loop variable ctl is a local UserControl that shadows the field, so
    ''' the ctl field keeps its previous value.
    ''' </summary>
    Private Sub RemoveExistingUserControl()
        ' Empty any existing controls
        For Each ctl As UserControl In PanelControl1.Controls
            PanelControl1.Controls.Remove(ctl)
        Next
    End Sub


    ''' <summary>
    ''' Writes the loaded grid's layout to the per-list registry key. The referrers and reminder
    ''' template grids are skipped by view name, so their layouts are never stored or restored.
    ''' </summary>
    Private Sub SaveGridLayout()
        If Not IsNothing(ctl) Then
            If ctl.MaintenanceGrid.Name = "gvReferrers" Then
                Exit Sub
            End If
            If ctl.MaintenanceGrid.Name = "gvReminderTemplates" Then
                Exit Sub
            End If
            Dim strLayoutLocation As String = regLayoutLocation + Me.activeMaintenanceControl
            Dim oo As New DevExpress.Utils.OptionsLayoutGrid()
            ' Setting StoreAllOptions and StoreAppearance at both grid and column level makes the
            ' saved layout carry options and appearance, not only the column arrangement.
            oo.Columns.StoreAllOptions = True
            oo.Columns.StoreAppearance = True
            oo.StoreAllOptions = True
            oo.StoreAppearance = True
            ctl.MaintenanceGrid.SaveLayoutToRegistry(strLayoutLocation, oo)
        End If
    End Sub

    ''' <summary>
    ''' Reverse of SaveGridLayout, with the same two exclusions. Unlike the save, it does not check
    ''' ctl for Nothing; it relies on SetControl calling it only after LoadControl returns True.
    ''' </summary>
    Private Sub RestoreGridLayout()
        If ctl.MaintenanceGrid.Name = "gvReferrers" Then
            Exit Sub
        End If
        If ctl.MaintenanceGrid.Name = "gvReminderTemplates" Then
            Exit Sub
        End If
        ' A failed restore is swallowed. The auto-filter line after it is then skipped as well,
        ' because it sits in the same Try.
        Try
            ' restore QuickSearch LayoutLocation for Main grid
            Dim strLayoutLocation As String = regLayoutLocation + Me.activeMaintenanceControl
            ctl.MaintenanceGrid.RestoreLayoutFromRegistry(strLayoutLocation)
            ' Set the Auto filter option on the grid
            ShowAutoFilterRow = chkAutofilter.Checked
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnApply_Click(sender As Object, e As System.EventArgs) Handles btnApply.Click
        ApplyChanges()
    End Sub

    ''' <summary>
    ''' FormClosing still runs after Close. It saves the layout and prompts again if the control
    ''' still reports changes.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        ctl.Cancel()
        Close()
    End Sub

    ''' <summary>
    ''' If applying fails, the error box is shown and the close still goes ahead. FormClosing then
    ''' prompts again if the control still reports changes.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        ApplyChanges()
        Close()
    End Sub

    ''' <summary>
    ''' The resync on the main form, found among the open forms by the name "MainForm", runs only
    ''' when the control applies without throwing. Any exception from either step is shown as a
    ''' delete error with the exception's message and is not rethrown.
    ''' </summary>
    Private Sub ApplyChanges()
        Try
            ctl.ApplyChanges()
            ' trigger syncgroup for any maintenance changes
            CType(My.Application.OpenForms("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.AllMaintenance)
        Catch ex As Exception
            XtraMessageBox.Show("Cannot delete a record that is in use within the Database" + vbNewLine + vbNewLine +
                                  "The database returned the following message" + vbNewLine + ex.Message,
                                  "Error Deleting Record", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click



        ctl.ExcelExport("")
    End Sub

    ''' <summary>
    ''' Print failures are caught and shown with the underlying message, and the form stays as it
    ''' is.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ctl.PrintGrid()
        Catch ex As Exception
            XtraMessageBox.Show("Error printing list: " & vbNewLine & ex.Message, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Guid-keyed prompt used when a delete is blocked by linked records. On Yes it opens the Guid
    ''' ShowRelatedRecords and passes the flag on as the second-table option.
    ''' </summary>
    Public Sub ShowDeletionRelatedRecords(Table As ApplicationEnums.MaintenanceTables, RecordID As Guid, RecordName As String, Optional SecondTableToDelete As Boolean = False) Implements IBaseMaintenance.ShowDeletionRelatedRecords
        ' Provide the option to see the records that are linked here
        ' If they click yes, then bring up the screen to show the linked records (if there are any)
        If XtraMessageBox.Show("The record you are attempting to delete is linked to other existing Records." & vbNewLine &
                               "It cannot be removed until those links are removed or changed." & vbNewLine &
                               "Do you want to see a list of the linked records?",
                               "Linked records in database", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
            ShowRelatedRecords(Table, RecordID, RecordName, SecondTableToDelete)
        End If
    End Sub

    ''' <summary>
    ''' Zero counts as no selection, so a record whose ID is 0 cannot be looked up. Otherwise the
    ''' related-records form opens modally over this form, and Activate runs only after that dialog
    ''' has closed.
    ''' </summary>
    Public Sub ShowRelatedRecords(Table As ApplicationEnums.MaintenanceTables, IntRecordID As Integer, RecordName As String, Optional SecondTableToCheck As Boolean = False) Implements IBaseMaintenance.ShowRelatedRecords
        If IntRecordID = 0 Then
            XtraMessageBox.Show("No record selected")
        Else
            Dim rr As New UI.RelatedRecords(Table, IntRecordID, RecordName, SecondTableToCheck)
            rr.StartPosition = FormStartPosition.CenterScreen
            rr.ShowDialog(Me)     ' Shows as Modal Wait for a response
            rr.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Integer-keyed version of the prompt above. It routes to the integer ShowRelatedRecords,
    ''' where a zero ID is reported as no selection.
    ''' </summary>
    Public Sub ShowDeletionRelatedRecords(Table As ApplicationEnums.MaintenanceTables, RecordID As Integer, RecordName As String, Optional SecondTableToDelete As Boolean = False) Implements IBaseMaintenance.ShowDeletionRelatedRecords
        ' Provide the option to see the records that are linked here
        ' If they click yes, then bring up the screen to show the linked records (if there are any)
        If XtraMessageBox.Show("The record you are attempting to delete is linked to other existing Records." & vbNewLine &
                               "It cannot be removed until those links are removed or changed." & vbNewLine &
                               "Do you want to see a list of the linked records?",
                               "Linked records in database", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
            ShowRelatedRecords(Table, RecordID, RecordName, SecondTableToDelete)
        End If
    End Sub

    ''' <summary>
    ''' Guid.Empty plays the role that zero plays in the integer overload.
    ''' </summary>
    Public Sub ShowRelatedRecords(Table As ApplicationEnums.MaintenanceTables, RecordID As Guid, RecordName As String, Optional SecondTableToCheck As Boolean = False) Implements IBaseMaintenance.ShowRelatedRecords
        If RecordID = Guid.Empty Then
            XtraMessageBox.Show("No record selected")
        Else
            Dim rr As New UI.RelatedRecords(Table, RecordID, RecordName, SecondTableToCheck)
            rr.StartPosition = FormStartPosition.CenterScreen
            rr.ShowDialog(Me)     ' Shows as Modal Wait for a response
            rr.Activate()
        End If
    End Sub

    ''' <summary>
    ''' The loaded control decides which record and table to show.
    ''' </summary>
    Private Sub btnRelatedRecords_Click(sender As Object, e As EventArgs) Handles btnRelatedRecords.Click
        ctl.ShowRelatedRecords()

    End Sub

    ''' <summary>
    ''' Goes through the property so the stored flag and the grid's filter row are updated together.
    ''' </summary>
    Private Sub chkAutofilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutofilter.CheckedChanged
        ShowAutoFilterRow = chkAutofilter.Checked
    End Sub

    ''' <summary>
    ''' Setting stores the flag and passes it straight to the loaded grid. Reading returns the
    ''' stored flag, not the grid's live state.
    ''' </summary>
    Public Property ShowAutoFilterRow As Boolean Implements IBaseMaintenance.ShowAutoFilterRow
        Get
            Return _showAutoFilterRow
        End Get
        Set(value As Boolean)
            _showAutoFilterRow = value
            ctl.SetAutoFilterRow(value)
        End Set
    End Property
    Private _showAutoFilterRow As Boolean

    ''' <summary>
    ''' Deletes the whole stored layout key for the active list, so the next restore finds none. On
    ''' the live grid, only OptionsView is reset.
    ''' </summary>
    Public Sub ResetLayout() Implements IBaseMaintenance.ResetLayout
        Dim strLayoutLocation As String = regLayoutLocation + Me.activeMaintenanceControl

        '' Remove the registy settings to return to the default layout
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(strLayoutLocation)

        ctl.MaintenanceGrid.OptionsView.Reset()
    End Sub
End Class
End Namespace
