' A maintenance grid control for title records that binds an XPO collection of titles through a
' binding source and routes edits through the presenter created in the constructor. The TitlesList
' getter returns the presenter's collection, and the setter rebinds the grid to whatever
' collection it is given. Saving and change detection both commit the pending row edit first, so
' the presenter's unit of work sees the latest cell values. Deletes from the Delete key and from
' the navigator's Remove button share one confirmation path. That path checks referential
' integrity and, when other records still use the title, hands it to the base maintenance host to
' list them.
Namespace vellaLix.UI
Public Class TitlesView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.ITitles, IMaintenanceControlGrid
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.TitlesPresenter
    ''' <summary>
    ''' These column names are used to read the focused row's key and display text, both when
    ''' deleting and when showing related records.
    ''' </summary>
    Private Const IDField As String = "TitleGUID"
    Private Const FieldName As String = "Title"


    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)

        ' The presenter is built before _baseMaintenance is assigned, so any callback into this
        ' view during its construction would find no host yet.
        presenter = New MPPresenter.TitlesPresenter(Me)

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
        ' The gender choices are blank, M and F; the blank entry lets a title carry no gender.
        Dim array As ArrayList = New ArrayList()
        array.Add("")
        array.Add("M")
        array.Add("F")
        Me.ddGender.DataSource = array

        Me.ddGender.ForceInitialize()
        Me.ddGender.PopulateColumns()
        ' PopulateColumns turns the list of plain strings into a single column, so Columns(0)
        ' serves as both display and value member. ForceInitialize must run first so that the
        ' column exists.
        Me.ddGender.DisplayMember = Me.ddGender.Columns(0).FieldName
        Me.ddGender.ValueMember = Me.ddGender.Columns(0).FieldName
        Me.ddGender.ShowFooter = False
        Me.ddGender.ShowHeader = False
        ' Three dropdown rows match the three entries, so the list opens without scrolling.
        Me.ddGender.DropDownRows = 3
        Me.colTitleGender.ColumnEdit = Me.ddGender


    End Sub


#Region "ITitles"
    Public Property TitlesList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Titles) Implements MPPresenter.ITitles.TitlesList
        Get
            Return Me.presenter.TitlesList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Titles))
            ' Binding is suspended around the swap so the grid does not react to a half-set
            ' source; a blank DataMember binds to the collection itself.
            With TitlesBindingSource
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property


    Public Sub AddNew() Implements MPPresenter.ITitles.AddNew, IMaintenanceControlGrid.AddNew
        TitlesBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements MPPresenter.ITitles.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid always returns True, so this branch always commits.
        If IsValid() Then
            ' EndEdit pushes the row being edited into its object before Update persists the
            ' changes.
            TitlesBindingSource.EndEdit()

            Me.presenter.Update()
        End If

    End Sub

    Public Function IsValid() As Boolean Implements MPPresenter.ITitles.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements MPPresenter.ITitles.Cancel, IMaintenanceControlGrid.Cancel
        TitlesBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements MPPresenter.ITitles.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The export title carries the current date formatted as yyyyMMdd.
        MainForm.ExportReportToExcel(GridView1, "Data Maintenance - Titles (" & Format(Date.Now, "yyyyMMdd") & ")", Nothing)
    End Sub

    Public Sub PrintGrid() Implements MPPresenter.ITitles.PrintGrid, IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "DataMaintenance"
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' The Delete key goes through the same confirmation and integrity check as the Remove
        ' button; Handled keeps the grid from acting on the key itself.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub
    Public Function CanDeleteRecord(ByVal RecordID As System.Guid) As Boolean

        ' A new integrity checker is created on each call; the record may be deleted only when it
        ' returns True.
        Return New MPPresenter.MaintenanceReferentialIntegrity().OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.Titles, RecordID)
    End Function
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)

        If result = DialogResult.OK Then

            ' The key and display text come from the focused row; the name is used only when
            ' reporting related records.
            Dim RecordID As System.Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
            Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

            If Me.CanDeleteRecord(RecordID) Then


                Dim currentRecord As Data.Titles
                ' Lookup finds the object by key in the bound collection; when it returns Nothing,
                ' nothing is deleted. This method does not call Update, so the deletion is left to
                ' the object's session.
                currentRecord = Me.TitlesList.Lookup(RecordID)
                If currentRecord IsNot Nothing Then
                    currentRecord.Delete()
                End If

            Else
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Titles, RecordID, RecordName, False)
            End If
        End If


    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Handling Remove here stops the navigator from removing the row directly, which would
        ' skip the confirmation and integrity check.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Me.DeleteRecord()
            e.Handled = True
        End If
    End Sub
#End Region

#Region "BaseMaintenance"
    Public Function HasChanges() As Boolean Implements MPPresenter.ITitles.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Ending the edit first means a row still being edited counts as a tracked change.
        Me.TitlesBindingSource.EndEdit()
        Return Me.presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' Both values start empty and are filled by GetRecord through its ByRef parameters.
        Dim RecordID As System.Guid = System.Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)

        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Titles, RecordID, RecordName, False)
    End Sub
    Private Sub GetRecord(ByRef RecordID As System.Guid, ByRef RecordName As String)

        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub
#End Region

#Region "IMaintenanceControlGrid"
    ''' <summary>
    ''' Exposing GridView1 lets shared maintenance code configure the grid, as the constructor does
    ''' when it sets up the find panel.
    ''' </summary>
    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property
    ''' <summary>
    ''' Each call restyles the rows as well as toggling the filter row, and then clears any active
    ''' filter so that rows hidden by an earlier filter show again.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True

        'reset any filters
        GridView1.ActiveFilter.Clear()

    End Sub
#End Region


End Class
End Namespace
