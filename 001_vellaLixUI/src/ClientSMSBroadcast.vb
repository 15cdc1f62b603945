' Provides a maintenance control that shows client-to-segment assignments in one grid and builds a
' second grid of proposed allocations, then saves the ticked allocations through a
' ClientSegmentPresenter. The presenter is created in the constructor with this control as its
' view and fills the control through the ClientSegmentList, ClientList and SegmentList properties,
' which bind the grid and its lookup editors. Choosing segments in the checked combo reloads the
' segment grid through the presenter and ticks every row. The preview button creates ClientSegment
' objects pairing unallocated clients with each checked segment. ApplyChanges then deletes the
' unticked proposed rows from their session before calling presenter.Update.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace vellaLix.UI
Public Class ClientSMSBroadcast

    Implements IClientSegment, IMaintenanceControlGrid


    ''' <summary>
    ''' Host maintenance object, used only to show a segment row's related records, either when
    ''' deletion is blocked or on request.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance


    ''' <summary>
    ''' Assigned in the constructor; RefereshClientList checks it for Nothing because combo events
    ''' can fire before this field is set.
    ''' </summary>
    Private presenter As ClientSegmentPresenter
    ''' <summary>
    ''' Backing store for ClientSegmentList and, once set, the data source of
    ''' MaintenanceGridControl.
    ''' </summary>
    Private _editedList As XPCollection(Of ClientSegment)

    ''' <summary>
    ''' Column field names read from the focused row of gvSegmentClients for delete and
    ''' related-record lookups; FieldName is a path through the Segment reference.
    ''' </summary>
    Private Const IDField As String = "ClientSegmentGUID"
    Private Const FieldName As String = "Segment.Name"

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' The wait dialog spans designer setup, grid setup and presenter creation, and is hidden
        ' at the end of the constructor.
        MainForm.ShowNewWaitDialog("Loading data...")
        InitializeComponent()
        ' Runs after InitializeComponent because MaintenanceGrid returns the designer-created
        ' gvSegmentClients.
        UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        ' The presenter receives this control as its view, so any view properties it sets during
        ' construction run before _baseMaintenance is assigned.
        presenter = New ClientSegmentPresenter(Me)
        _baseMaintenance = BaseMaintenance

        MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove"

        MainForm.HideNewWaitDialog()
    End Sub

    ''' <summary>
    ''' Setting rebinds the grid: DataMember is cleared so the collection itself is the bound list,
    ''' and columns are refitted to the new data.
    ''' </summary>
    Public Property ClientSegmentList() As XPCollection(Of ClientSegment)
        Get
            Return _editedList
        End Get
        Set(ByVal value As XPCollection(Of ClientSegment))
            _editedList = value
            With MaintenanceGridControl
                .DataMember = ""
                .DataSource = _editedList
            End With
            gvSegmentClients.BestFitColumns()
        End Set
    End Property

    ''' <summary>
    ''' Row cells store the ClientGUID while the editor shows the client name; columns are cleared
    ''' first so repeated assignment does not duplicate them.
    ''' </summary>
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList) Implements IClientSegment.ClientList
        Set(ByVal value As ICollection(Of UserVisibleClientList))

            'Apply lookup list to the Client column repo
            repoSegmentClientLUE.DataSource = value
            repoSegmentClientLUE.ValueMember = "ClientGUID"
            repoSegmentClientLUE.DisplayMember = "ClientFirstLastName"
            repoSegmentClientLUE.Columns.Clear()
            repoSegmentClientLUE.NullText = "(Select a Client)"
            Dim clmnClientGUID As New LookUpColumnInfo("ClientGUID", "Client ID") With {.Visible = False}
            Dim clmnClientFirstLastName As New LookUpColumnInfo("ClientFirstLastName", "Client Name")
            repoSegmentClientLUE.Columns.Add(clmnClientGUID)
            repoSegmentClientLUE.Columns.Add(clmnClientFirstLastName)
        End Set
    End Property

    WriteOnly Property SegmentList() As XPCollection(Of Segment) Implements IClientSegment.SegmentList
        Set(ByVal value As XPCollection(Of Segment))

            'Apply lookup list to the Segment column repo
            repoSegmentLUE.DataSource = value
            ' In XPO, "This" is the object itself, so the editor's value is the Segment object
            ' rather than its key, matching a Segment reference column.
            repoSegmentLUE.ValueMember = "This"
            repoSegmentLUE.DisplayMember = "SegmentName"
            repoSegmentLUE.Columns.Clear()
            repoSegmentLUE.NullText = "(Select a Segment)"
            Dim clmnSegmentGUID As New LookUpColumnInfo("SegmentGUID", "Segment ID") With {.Visible = False}
            Dim clmnSegmentName As New LookUpColumnInfo("SegmentName", "Client")
            repoSegmentLUE.Columns.Add(clmnSegmentGUID)
            repoSegmentLUE.Columns.Add(clmnSegmentName)

            'For Segment Selection
            ccbSegments.Properties.DataSource = value
            ccbSegments.Properties.DisplayMember = repoSegmentLUE.DisplayMember
            ccbSegments.Properties.ValueMember = repoSegmentLUE.ValueMember
            ccbSegments.SetEditValue("")
            ccbSegments.Text = " "

            'For MailChimp Segment Allocation
            ccbSegmentForUnlisted.Properties.DataSource = value
            ccbSegmentForUnlisted.Properties.DisplayMember = repoSegmentLUE.DisplayMember
            ccbSegmentForUnlisted.Properties.ValueMember = repoSegmentLUE.ValueMember
            ccbSegmentForUnlisted.SetEditValue("")
            ccbSegmentForUnlisted.Text = " "

        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes every unticked proposed row before the presenter update.
    ''' For example, with 10 previewed rows of which 3 are unticked, those 3 are deleted from the
    ''' session and the other 7 remain. The allocation grid is then made read-only until the next
    ''' preview.
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        Dim ApplyVerify As DialogResult
        ApplyVerify = XtraMessageBox.Show("Only selected items will be updated. Do you wish to continue?",
                                 "WARNING! Finalize Selection", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

        If ApplyVerify = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If IsValid() Then

            MainForm.ShowNewWaitDialog("Saving Segment allocation...")
            ' The allocation grid has no data source until a preview has run, so in that case only
            ' the presenter update happens.
            If gcClientListAllocation.DataSource IsNot Nothing Then
                Dim listNotSelected As New List(Of ClientSegment)
                ' Unticked rows are gathered first and deleted in one call after the loop, so the
                ' collection is not changed while it is being indexed.
                For lnCtr As Integer = 0 To DirectCast(gcClientListAllocation.DataSource, XPCollection(Of ClientSegment)).Count - 1
                    If DirectCast(gcClientListAllocation.DataSource, XPCollection(Of ClientSegment))(lnCtr).IsSelected = False Then
                        listNotSelected.Add(DirectCast(gcClientListAllocation.DataSource, XPCollection(Of ClientSegment))(lnCtr))
                    End If
                Next

                DirectCast(gcClientListAllocation.DataSource, XPCollection(Of ClientSegment)).Session.Delete(listNotSelected)
            End If

            presenter.Update()
            ' Locks the allocation grid so ticks cannot change once the selection has been
            ' applied.
            gvClientListAllocation.OptionsBehavior.Editable = False
            MainForm.HideNewWaitDialog()
        End If


    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so ApplyChanges proceeds whenever the user confirms.
    ''' </summary>
    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel

    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' Exports the segment grid with a title that ends in the current date formatted as
        ' yyyyMMdd.
        MainForm.ExportReportToExcel(gvSegmentClients, String.Format("Data Maintenance - GST Codes ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview is shown only when the grid reports that printing is available; otherwise
        ' the user is told to check the printer.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Routes the Delete key through the same confirmation and integrity path as the navigator's
    ''' Remove button; Handled stops the grid's own key processing.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gvSegmentClients.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the referential integrity check for the ClientSegment table using the given row
    ''' ID.
    ''' </summary>
    Public Function CanDeleteRecord(RecordID As Guid) As Boolean
        Dim MP As MaintenanceReferentialIntegrity = New MaintenanceReferentialIntegrity
        CanDeleteRecord = MP.OKToDelete(ApplicationEnums.MaintenanceTables.ClientSegment, RecordID)
    End Function


    ''' <summary>
    ''' Confirms, reads the ID and name from the focused row of gvSegmentClients, and asks the
    ''' integrity check whether deletion is allowed. If it is, the bound current item is handed to
    ''' the presenter; otherwise the blocking related records are shown. It reads gvSegmentClients
    ''' even when Remove is clicked in the allocation grid's navigator.
    ''' </summary>
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim DialogReply As DialogResult
        DialogReply = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If DialogReply <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim RecordID As Guid = gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns(IDField))
        Dim recordName As String = gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns(FieldName))
        If CanDeleteRecord(RecordID) Then
            Dim segmentGrid As GridControl = gvSegmentClients.GridControl
            ' Resolves the row object through the binding manager of the focused view's data
            ' source instead of the grid's focused row handle.
            Dim currentItem As ClientSegment = CType(segmentGrid.BindingContext(segmentGrid.FocusedView.DataSource).Current, ClientSegment)
            If Not IsNothing(currentItem) Then
                presenter.Delete(currentItem)
            End If
        Else
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.ClientSegment, RecordID, recordName, False)
        End If


    End Sub

    ''' <summary>
    ''' Handles Remove for both grids' navigators; setting Handled stops the navigator's built-in
    ''' removal so deletion goes only through DeleteRecord.
    ''' </summary>
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick, gcClientListAllocation.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Delegates to the presenter, which tracks edits.
    ''' </summary>
    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        'check the presenter to see if any changes have been made
        HasChanges = presenter.HasChanges
    End Function


    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        ' Opens the related-records view for the focused segment row without any deletion attempt.
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.ClientSegment, RecordID, RecordName, False)
    End Sub

    ''' <summary>
    ''' Fills both ByRef values from the focused row; the name comes from display text, whereas
    ''' DeleteRecord reads the raw cell value.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = gvSegmentClients.GetFocusedRowCellValue(gvSegmentClients.Columns(IDField))
        RecordName = gvSegmentClients.GetFocusedRowCellDisplayText(gvSegmentClients.Columns(FieldName))

    End Sub

    Public ReadOnly Property MaintenanceGrid() As GridView Implements IClientSegment.MaintenanceGrid, IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return gvSegmentClients
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, this applies the row colours and clears the active filter,
    ''' so no filter stays applied when the row is hidden.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        gvSegmentClients.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        gvSegmentClients.Appearance.Row.BackColor = Color.PowderBlue
        gvSegmentClients.Appearance.Row.Options.UseBackColor = True
        gvSegmentClients.OptionsView.EnableAppearanceEvenRow = True
        gvSegmentClients.OptionsView.EnableAppearanceOddRow = True

        gvSegmentClients.ActiveFilter.Clear()

    End Sub

    Private Sub ccbSegments_EditValueChanged(sender As Object, e As EventArgs) Handles ccbSegments.EditValueChanged
        ' Passes the combo's text, the checked segment names, rather than its edit value.
        RefereshClientList(ccbSegments.Text, True)
    End Sub

    Private Sub sbRefreshClientList_Click(sender As Object, e As EventArgs) Handles sbRefreshClientList.Click
        RefereshClientList(ccbSegments.Text, True)
    End Sub

    ''' <summary>
    ''' Does nothing while the combo's edit value is empty. With forceReload True, the presenter
    ''' reloads the list for the given segment text; with False, only the rows already in
    ''' ClientSegmentList are re-ticked.
    ''' </summary>
    Private Sub RefereshClientList(ByVal segments As String, ByVal forceReload As Boolean)

        If presenter IsNot Nothing Then
            If Not String.IsNullOrEmpty(ccbSegments.EditValue.ToString) Then
                If forceReload Then
                    presenter.RefreshSegmentClientList(segments)
                End If
                ' Every row of the resulting list starts ticked, so a new segment choice selects
                ' all of its clients.
                For Each item As ClientSegment In ClientSegmentList
                    item.IsSelected = True
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Re-ticks the current list without reloading when the grid has no data source, then applies
    ''' or removes grouping.
    ''' </summary>
    Private Sub ceGroupBySegment_CheckedChanged(sender As Object, e As EventArgs) Handles ceGroupBySegment.CheckedChanged
        If MaintenanceGrid.DataSource Is Nothing Then
            RefereshClientList(ccbSegments.Text, False)
        End If
        GroupBySegment(gvSegmentClients, ceGroupBySegment)
    End Sub

    ''' <summary>
    ''' Validates that a target segment is checked, then builds the proposed list. The base list is
    ''' "All" or "None" depending on the checkbox. For each checked segment, every unallocated
    ''' client without that pairing gets a new ClientSegment. For example, 2 checked segments and 5
    ''' unallocated clients with no existing pairings yield 10 new rows.
    ''' </summary>
    Private Sub sbPopulateList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbPreviewResult.Click

        If ccbSegmentForUnlisted.EditValue Is Nothing OrElse String.IsNullOrEmpty(ccbSegmentForUnlisted.Text.Trim) Then
            XtraMessageBox.Show("Please select a MailChimp Segment before proceeding.",
                                "No Segment Selected",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim clientsWithoutSegmnts As XPView
        MainForm.ShowNewWaitDialog("Processing...")

        ' Assigns the lookup editors so the allocation grid shows segment and client names instead
        ' of raw objects and GUIDs.
        colSegment.ColumnEdit = repoSegmentLUE
        colClient.ColumnEdit = repoSegmentClientLUE

        clientsWithoutSegmnts = presenter.GetUnallocatedClientList

        If ceIncludeClientsWithExistingSegments.Checked Then
            'get all segment collections
            ClientsForAllocation = presenter.GetSegmentClientList("All")
        Else
            'get all client w/o segment collections only
            ClientsForAllocation = presenter.GetSegmentClientList("None")
        End If

        'create automatic segmnt for mailchimp allocation of unallocated clients

        Dim mcSegmentList As XPCollection(Of Segment)
        mcSegmentList = TryCast(ccbSegmentForUnlisted.Properties.DataSource, XPCollection(Of Segment))
        For Each sellItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In ccbSegmentForUnlisted.Properties.Items
            If sellItem.CheckState = CheckState.Checked Then

                Dim mcSegment As Segment = Nothing
                For Each segmentItem As Segment In mcSegmentList
                    ' Matches by trimmed name; if no segment matches, mcSegment stays Nothing for
                    ' the rows created below.
                    If segmentItem.SegmentName.Trim.Equals(sellItem.Description.Trim) Then
                        mcSegment = segmentItem
                        Exit For
                    End If

                Next

                For Each rowView As ViewRecord In clientsWithoutSegmnts
                    ' Loads the Client by its GUID into the session of ClientSegmentList.
                    Dim rowClient As Client = ClientSegmentList.Session.GetObjectByKey(Of Client)(CType(rowView("ClientGUID"), Guid))
                    ' The duplicate check compares untrimmed segment names, unlike the trimmed
                    ' lookup above; a count of zero means the pairing is not yet in the list.
                    If ClientsForAllocation.Where(Function(clientSegmnt) (clientSegmnt.Client.ClientGUID = rowClient.ClientGUID) _
                                                              AndAlso
                                                              (clientSegmnt.Segment.SegmentName = sellItem.Description)).Count <= 0 Then
                        ' The new row is created in the session of presenter.SegmentList and saved
                        ' at once. It is then added to ClientsForAllocation, so later duplicate
                        ' checks and the allocation grid see it.
                        Dim newClientSegment As New ClientSegment(presenter.SegmentList.Session) With {.Client = rowClient, .Segment = mcSegment}
                        newClientSegment.Save()
                        ClientsForAllocation.Add(newClientSegment)
                    End If
                Next
            End If
        Next
        ' Binding the list and enabling editing lets the user change IsSelected ticks before
        ' ApplyChanges.
        gcClientListAllocation.DataSource = ClientsForAllocation
        gvClientListAllocation.OptionsBehavior.Editable = True
        MainForm.HideNewWaitDialog()
    End Sub

    ''' <summary>
    ''' Holds the proposed allocations built by the preview; ApplyChanges reads them back through
    ''' the allocation grid's data source.
    ''' </summary>
    Public Property ClientsForAllocation As XPCollection(Of ClientSegment)

    ''' <summary>
    ''' BeginUpdate and EndUpdate let the grid repaint once after all the ticks change rather than
    ''' once for each row.
    ''' </summary>
    Private Sub SelectAllAllocatedItems(WillSelect As Boolean)

        If gcClientListAllocation.DataSource IsNot Nothing Then
            gcClientListAllocation.BeginUpdate()
            For Each ctr As ClientSegment In DirectCast(gcClientListAllocation.DataSource, XPCollection(Of ClientSegment))
                ctr.IsSelected = WillSelect
            Next
            gcClientListAllocation.EndUpdate()
        End If

    End Sub

    Private Sub sbSelectAll_Click(sender As Object, e As EventArgs) Handles sbSelectAll.Click
        SelectAllAllocatedItems(True)
    End Sub

    Private Sub sbSelectNone_Click(sender As Object, e As EventArgs) Handles sbSelectNone.Click
        SelectAllAllocatedItems(False)
    End Sub

    ''' <summary>
    ''' "Segment!" names the column bound to the Segment reference object. Groups are expanded after
    ''' grouping so every row stays visible.
    ''' </summary>
    Private Sub GroupBySegment(targetGrid As GridView, targetEditor As DevExpress.XtraEditors.CheckEdit)
        If targetEditor.Checked Then
            targetGrid.ExpandAllGroups()
            targetGrid.Columns.Item("Segment!").Group()
            targetGrid.ExpandAllGroups()
        Else
            targetGrid.Columns.Item("Segment!").UnGroup()
        End If
    End Sub

    Private Sub ceGroupAllocationList_CheckedChanged(sender As Object, e As EventArgs) Handles ceGroupAllocationList.CheckedChanged
        GroupBySegment(gvClientListAllocation, ceGroupAllocationList)
    End Sub

    Private Sub sbSMSBroadcast_Click(sender As Object, e As EventArgs) Handles sbSMSBroadcast.Click
        ' Opens the SMS form modally with the segment grid's current data source.
        Dim fSMS As New FormSMSBroadcast(MaintenanceGrid.DataSource)
        fSMS.ShowDialog()
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the focused row's ClientSegment directly through XPO, bypassing
    ''' CanDeleteRecord and the presenter.
    ''' </summary>
    Private Sub repoDeleteSegmentClientBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoDeleteSegmentClientBE.ButtonClick
        Dim answer As DialogResult = XtraMessageBox.Show("Are you sure to want to remove this Client's Segment?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)


        If answer = DialogResult.Yes Then
            Dim focusedSegment As ClientSegment = CType(gvSegmentClients.GetFocusedRow, ClientSegment)
            focusedSegment.Delete()
        End If
    End Sub

    Private Sub sbSegmentSelectAll_Click(sender As Object, e As EventArgs) Handles sbSegmentSelectAll.Click
        SelectAllSegmentClientItems(True)
    End Sub

    Private Sub sbSegmentClearSelection_Click(sender As Object, e As EventArgs) Handles sbSegmentClearSelection.Click
        SelectAllSegmentClientItems(False)

    End Sub

    ''' <summary>
    ''' Ticks or unticks every row of the segment grid, batching repaints the same way
    ''' SelectAllAllocatedItems does for the allocation grid.
    ''' </summary>
    Private Sub SelectAllSegmentClientItems(PutCheck As Boolean)

        If MaintenanceGridControl.DataSource IsNot Nothing Then
            MaintenanceGridControl.BeginUpdate()
            For Each ctr As ClientSegment In DirectCast(MaintenanceGridControl.DataSource, XPCollection(Of ClientSegment))
                ctr.IsSelected = PutCheck
            Next
            MaintenanceGridControl.EndUpdate()
        End If

    End Sub

End Class
End Namespace
