' Provides the screen for allocating clients to segments, acting both as the view that a
' ClientSegmentPresenter fills and as a grid maintenance control driven by the hosting base
' maintenance form. The presenter supplies lookup data through the write-only ClientList and
' SegmentList properties. The user ticks segments in the check combo and previews, which creates
' ClientSegment objects for unallocated clients and binds ClientSegmentList to the grid. Rows are
' then marked through IsSelected, and ApplyChanges deletes the unmarked ones before asking the
' presenter to update.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Namespace vellaLix.UI
Public Class ClientSegmentView : Implements MPPresenter.IClientSegment, IMaintenanceControlGrid
    ''' <summary>
    ''' Backing store for ClientSegmentList; the preview replaces it, and it is the collection bound
    ''' to the allocation grid.
    ''' </summary>
    Private _clientsForAllocation As XPCollection(Of Data.ClientSegment)
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As vellaLix.MPPresenter.ClientSegmentPresenter
    ''' <summary>
    ''' Field names used to read the focused row's key and display name when deleting or showing
    ''' related records.
    ''' </summary>
    Private Const IDField As String = "ClientSegmentGUID"
    Private Const FieldName As String = "Segment.Name"
    ''' <summary>
    ''' The wait dialog wraps the whole setup, and InitializeComponent runs before the presenter is
    ''' created, so the editors that ClientList and SegmentList configure already exist.
    ''' </summary>
    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        MainForm.ShowNewWaitDialog("Loading data...")
        InitializeComponent()
        UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        presenter = New MPPresenter.ClientSegmentPresenter(Me)
        _baseMaintenance = BaseMaintenance

        MainForm.HideNewWaitDialog()
    End Sub

    Public WriteOnly Property ClientList As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) Implements MPPresenter.IClientSegment.ClientList
        Set(value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            ' The client lookup stores the ClientGUID and shows the full name; the ID column is
            ' added but hidden, so the dropdown lists names only.
            repoSegmentClientLUE.DataSource = value
            repoSegmentClientLUE.ValueMember = "ClientGUID"
            repoSegmentClientLUE.DisplayMember = "ClientFirstLastName"
            repoSegmentClientLUE.Columns.Clear()
            repoSegmentClientLUE.NullText = "(Select a Client)"
            Dim ClientIDColumn As New LookUpColumnInfo("ClientGUID", "Client ID")
            Dim ClientNameColumn As New LookUpColumnInfo("ClientFirstLastName", "Client Name")
            ClientIDColumn.Visible = False
            repoSegmentClientLUE.Columns.Add(ClientIDColumn)
            repoSegmentClientLUE.Columns.Add(ClientNameColumn)
        End Set
    End Property

    Public WriteOnly Property SegmentList As DevExpress.Xpo.XPCollection(Of Data.Segment) Implements MPPresenter.IClientSegment.SegmentList
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Segment))
            repoSegmentLUE.DataSource = value
            ' "This" makes each XPO Segment object its own value, so the cell's edit value is the
            ' Segment object itself rather than a key.
            repoSegmentLUE.ValueMember = "This"
            repoSegmentLUE.DisplayMember = "SegmentName"
            repoSegmentLUE.Columns.Clear()
            repoSegmentLUE.NullText = "(Select a Segment)"
            Dim SegmentIDColumn As New LookUpColumnInfo("SegmentGUID", "Segment ID")
            Dim SegmentNameColumn As New LookUpColumnInfo("SegmentName", "Client")
            SegmentIDColumn.Visible = False
            repoSegmentLUE.Columns.Add(SegmentIDColumn)
            repoSegmentLUE.Columns.Add(SegmentNameColumn)

            ' The same segment collection feeds the check combo, with the same display and value
            ' members, so checked items carry the segment name as their description.
            ccbSegmentForUnlisted.Properties.DataSource = value
            ccbSegmentForUnlisted.Properties.DisplayMember = repoSegmentLUE.DisplayMember
            ccbSegmentForUnlisted.Properties.ValueMember = repoSegmentLUE.ValueMember
            ' An empty edit value with a single-space text leaves nothing checked; the preview
            ' trims the text, so this state is rejected there.
            ccbSegmentForUnlisted.SetEditValue("")
            ccbSegmentForUnlisted.Text = " "

        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        'only if necessary, otherwise leave empty

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' Nothing is changed unless the user answers Yes.
        If XtraMessageBox.Show("Only selected items will be updated. Do you wish to continue?", "WARNING! Finalize Selection", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
            If IsValid() Then
                MainForm.ShowNewWaitDialog("Saving Segment allocation...")


                'unhighlighted items selected by user as false should be deleted
                If gcClientListAllocation.DataSource IsNot Nothing Then
                    Dim SelectedItems As New List(Of Data.ClientSegment)
                    ' Unticked rows are gathered first and then removed in a single Session.Delete
                    ' call. For example, with 5 rows of which 2 are ticked, 3 rows are deleted
                    ' before presenter.Update runs.
                    For index As Integer = 0 To CType(gcClientListAllocation.DataSource, XPCollection(Of Data.ClientSegment)).Count - 1
                        If CType(gcClientListAllocation.DataSource, XPCollection(Of Data.ClientSegment))(index).IsSelected = False Then
                            SelectedItems.Add(CType(gcClientListAllocation.DataSource, XPCollection(Of Data.ClientSegment))(index))
                        End If
                    Next
                    CType(gcClientListAllocation.DataSource, XPCollection(Of Data.ClientSegment)).Session.Delete(SelectedItems)
                End If

                presenter.Update()
                ' The grid becomes read-only after saving and stays that way until the next
                ' preview enables editing again.
                gvClientListAllocation.OptionsBehavior.Editable = False
                MainForm.HideNewWaitDialog()
            End If
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        ' Returns True without any checks, so ApplyChanges continues as soon as the user confirms.
        IsValid = True

    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        'only if necessary, otherwise leave empty

    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title carries today's date formatted as yyyyMMdd.
        MainForm.ExportReportToExcel(gvClientListAllocation, String.Format("Data Maintenance - Client Segment Export ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If gcClientListAllocation.IsPrintingAvailable Then
            gcClientListAllocation.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Asks the referential integrity helper whether this ClientSegment record can be removed,
    ''' given its dependants.
    ''' </summary>
    Public Function CanDeleteRecord(ByVal RecordID As System.Guid) As Boolean
        Dim referentialIntegrity As New MPPresenter.MaintenanceReferentialIntegrity
        Return referentialIntegrity.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.ClientSegment, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        ' The user must confirm first. The key and name are then read from the focused row, and
        ' only records that pass the integrity check go to the presenter. Any other record opens
        ' the list of related records instead.
        Dim dResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If dResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Dim RecordID As Guid, RecordName As String


        RecordID = CType(gvClientListAllocation.GetFocusedRowCellValue(gvClientListAllocation.Columns(IDField)), Guid)
        RecordName = CType(gvClientListAllocation.GetFocusedRowCellValue(gvClientListAllocation.Columns(FieldName)), String)

        If CanDeleteRecord(RecordID) Then
            Dim gc As GridControl = gvClientListAllocation.GridControl
            ' The record to delete is the current item of the focused view's binding context; if
            ' there is none, the method exits without deleting anything.
            Dim currentSegmentClient As Data.ClientSegment = gc.BindingContext(gc.FocusedView.DataSource).Current
            If IsNothing(currentSegmentClient) Then Exit Sub

            presenter.Delete(currentSegmentClient)

        Else
            _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.ClientSegment, RecordID, RecordName, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles gcClientListAllocation.EmbeddedNavigator.ButtonClick
        ' Marking the Remove click as handled stops the grid from removing the row itself, so
        ' deletion only happens through DeleteRecord.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        Return presenter.HasChanges()

    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        'determine record TYPE and ID, and then call the base maintenance which will launch the search form

        Dim RecordID As Guid = Nothing
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.ClientSegment, RecordID, RecordName, False)

    End Sub

    ''' <summary>
    ''' The ID is always read from the focused row. The name is read only when the column exists;
    ''' otherwise RecordName keeps the caller's value, which is an empty string when called from
    ''' ShowRelatedRecords.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(gvClientListAllocation.GetFocusedRowCellValue(gvClientListAllocation.Columns(IDField)), Guid)
        If gvClientListAllocation.Columns(FieldName) IsNot Nothing Then
            RecordName = gvClientListAllocation.GetFocusedRowCellDisplayText(gvClientListAllocation.Columns(FieldName))
        End If
    End Sub

    Public ReadOnly Property MaintenanceGrid() As Views.Grid.GridView Implements MPPresenter.IClientSegment.MaintenanceGrid, IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return gvClientListAllocation
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, this applies the row colour and clears any active filter.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        gvClientListAllocation.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        gvClientListAllocation.Appearance.Row.BackColor = Color.PowderBlue
        gvClientListAllocation.Appearance.Row.Options.UseBackColor = True
        gvClientListAllocation.OptionsView.EnableAppearanceEvenRow = True
        gvClientListAllocation.OptionsView.EnableAppearanceOddRow = True

        gvClientListAllocation.ActiveFilter.Clear()
    End Sub

    Private Sub sbPopulateList_Click(sender As Object, e As EventArgs) Handles sbPreviewResult.Click
        ' A segment must be ticked: a missing edit value or a blank trimmed text stops the
        ' preview.
        If ccbSegmentForUnlisted.EditValue Is Nothing OrElse String.IsNullOrEmpty(ccbSegmentForUnlisted.Text.Trim) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Segment before proceeding.", "No Segment Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        MainForm.ShowNewWaitDialog("Processing...")
        ' The lookup editors are attached to their columns here, so cells display names once the
        ' grid is filled.
        colSegment.ColumnEdit = repoSegmentLUE
        colClient.ColumnEdit = repoSegmentClientLUE

        'get list of clients through Admin Section only
        Dim ClientList As DevExpress.Xpo.XPView = presenter.GetUnallocatedClientList()

        ' The check box chooses whether GetSegmentClientList is called with "All" or "None", and
        ' the result becomes the working ClientSegmentList.
        If ceIncludeClientsWithExistingSegments.Checked Then
            ClientSegmentList = presenter.GetSegmentClientList("All")
        Else
            ClientSegmentList = presenter.GetSegmentClientList("None")

        End If
        Dim segList As XPCollection(Of Data.Segment)
        segList = TryCast(ccbSegmentForUnlisted.Properties.DataSource, XPCollection(Of Data.Segment))
        ' For each ticked item, the Segment is found by comparing trimmed names; the first match
        ' wins. If no name matches, seg stays Nothing.
        For Each item As CheckedListBoxItem In ccbSegmentForUnlisted.Properties.Items
            If item.CheckState = CheckState.Checked Then
                'get the Segment on which user ticked on the checkcombo box
                Dim seg As Data.Segment = Nothing
                For Each selectSeg As vellaLix.Data.Segment In segList
                    If selectSeg.SegmentName.Trim.Equals(item.Description.Trim) Then
                        seg = selectSeg
                        Exit For
                    End If
                Next

                'create client-segment entries
                For Each ClientRecord As DevExpress.Xpo.ViewRecord In ClientList
                    ' The Client is loaded in ClientSegmentList's session by the GUID taken from
                    ' the view record.
                    Dim client As Data.Client = ClientSegmentList.Session.GetObjectByKey(Of Data.Client)(CType(ClientRecord("ClientGUID"), Guid))
                    ' Pairs already in the list are skipped, matched on client GUID and segment
                    ' name. For example, with 3 unallocated clients, 2 ticked segments and 1
                    ' existing pair, 5 entries are created.
                    If ClientSegmentList.Where(
                         Function(clientSegmnt)
                             Return (clientSegmnt.Client.ClientGUID = client.ClientGUID AndAlso clientSegmnt.Segment.SegmentName = item.Description)
                         End Function).Count <= 0 Then
                        ' New entries are created in the session of the presenter's SegmentList,
                        ' saved, and appended to the list shown in the grid.
                        Dim clientSegmentRecord As New Data.ClientSegment(presenter.SegmentList.Session)
                        clientSegmentRecord.Client = client
                        clientSegmentRecord.Segment = seg
                        clientSegmentRecord.Save()
                        ClientSegmentList.Add(clientSegmentRecord)
                    End If
                Next
            End If
        Next

        ' The grid shows the combined list and becomes editable so rows can be ticked for
        ' ApplyChanges.
        gcClientListAllocation.DataSource = ClientSegmentList
        gvClientListAllocation.OptionsBehavior.Editable = True
        MainForm.HideNewWaitDialog()

    End Sub
    Public Property ClientSegmentList() As XPCollection(Of vellaLix.Data.ClientSegment)
        Get
            Return _clientsForAllocation
        End Get
        Set(value As XPCollection(Of vellaLix.Data.ClientSegment))
            _clientsForAllocation = value
        End Set
    End Property
    ''' <summary>
    ''' Sets IsSelected on every bound row, with BeginUpdate and EndUpdate batching the repaint;
    ''' does nothing when no list is bound.
    ''' </summary>
    Private Sub SelectAllAllocatedItems(ByVal WillSelect As Boolean)
        If gcClientListAllocation.DataSource IsNot Nothing Then
            gcClientListAllocation.BeginUpdate()
            For Each segmentClient As Data.ClientSegment In CType(gcClientListAllocation.DataSource, XPCollection(Of Data.ClientSegment))
                segmentClient.IsSelected = WillSelect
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
    ''' Groups or ungroups the given view on its "Segment!" column according to the check box.
    ''' Groups are expanded both before and after grouping, so they appear open.
    ''' </summary>
    Private Sub GroupBySegment(ByVal targetGrid As DevExpress.XtraGrid.Views.Grid.GridView, ByVal targetEditor As CheckEdit)
        If targetEditor.Checked Then
            targetGrid.ExpandAllGroups()
            targetGrid.Columns("Segment!").Group()
            targetGrid.ExpandAllGroups()
        Else
            targetGrid.Columns("Segment!").UnGroup()

        End If
    End Sub

    Private Sub ceGroupAllocationList_CheckedChanged(sender As Object, e As EventArgs) Handles ceGroupAllocationList.CheckedChanged
        GroupBySegment(gvClientListAllocation, ceGroupAllocationList)
    End Sub
End Class
End Namespace
