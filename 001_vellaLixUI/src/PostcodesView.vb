' Postcode maintenance screen that connects a presenter holding XPO collections of postcodes and
' state regions to a DevExpress grid and a state lookup editor. Grid edits go through
' PostcodeBindingSource. ApplyChanges and HasChanges both end the pending edit before asking the
' presenter to update or checking its unit of work. Deletes start from the Delete key or the
' navigator's Remove button and go to DeleteRecord. DeleteRecord checks referential integrity and,
' on refusal, hands the record to the base maintenance host to list its related records.
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports vellaLix.UI.BaseMaintenance

Namespace vellaLix.UI

Public Class PostcodesView
    Implements IPostcodePresenter, IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance

    ''' <summary>
    ''' The find panel is set up after InitializeComponent because the grid only exists from that
    ''' point. The presenter is given this view so it can reach the interface properties.
    ''' </summary>
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)            'use base class

        presenter = New PostcodesPresenter(Me)

        'Pass through reference to BaseMaintenance so it can be exposed through events
        _baseMaintenance = BaseMaintenance

    End Sub

    Private presenter As PostcodesPresenter

    Private Const IDField As String = "PostcodeGUID"
    Private Const FieldName As String = "Postcode_"

    ''' <summary>
    ''' The getter reads the presenter's collection, not the binding source's DataSource. The setter
    ''' suspends binding so the grid does not react while the data source is swapped.
    ''' </summary>
    Public Property PostcodeList As XPCollection(Of Postcode) Implements IPostcodePresenter.PostcodeList
        Get
            Return presenter.PostcodeList
        End Get
        Set(ByVal value As XPCollection(Of Postcode))
            With PostcodeBindingSource
                .SuspendBinding()
                .DataSource = value
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        PostcodeBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' EndEdit pushes the row being edited into its bound object first, so presenter.Update also
    ''' sees the value still in the editor. IsValid returns True, so ApplyChanges always reaches
    ''' this point.
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            PostcodeBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        PostcodeBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' The setter binds the state lookup with StateID as the stored value and StateRegion as the
    ''' shown text. PopulateColumns builds the columns from the data source, then the first column
    ''' and the header are hidden.
    ''' </summary>
    Public Property StateList As XPCollection(Of StateRegion) Implements IPostcodePresenter.StateList
        Get
            Return presenter.StateList
        End Get
        Set(ByVal value As XPCollection(Of StateRegion))
            With ddStates
                .DataSource = value
                .ValueMember = "StateID"
                .DisplayMember = "StateRegion"
                .PopulateColumns()
                .Columns(0).Visible = False
                .ShowHeader = False
            End With
        End Set
    End Property

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The sheet title carries the current date as yyyyMMdd, so exports from different days get
        ' distinct titles.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Post Codes ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid

        ' The preview opens only when a printer is available. Otherwise the user gets an
        ' informational message instead of an error.
        If MaintenanceGridControl.IsPrintingAvailable = True Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Handled is set so the grid does not also run its own Delete key handling.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        'Activate Delete Procedure
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Asks the referential integrity checker whether the Postcodes record with this ID can be
    ''' removed.
    ''' </summary>
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements IPostcodePresenter.CanDeleteRecord
        Dim MRI As New MPPresenter.MaintenanceReferentialIntegrity
        Return MRI.OKToDelete(ApplicationEnums.MaintenanceTables.Postcodes, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        'Deletes records selection from the Data Maintenance grid
        Dim Response As DialogResult = XtraMessageBox.Show("Delete Selected Record/s?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If Response = Windows.Forms.DialogResult.OK Then

            Dim rowHandles As Integer() = GridView1.GetSelectedRows
            ' The cursor is saved so it can be restored both before the related-records dialog and
            ' in Finally.
            Dim oldCursor = Cursor.Current 'save the current cursor
            Try
                Cursor.Current = Cursors.WaitCursor 'set the cursor
                For i As Integer = 0 To rowHandles.Length - 1
                    ' Now you can get values for the row given the rowHandle
                    Dim RecordID As Guid = GridView1.GetRowCellValue(rowHandles(0), "PostcodeGUID")
                    Dim RecordName As String = GridView1.GetRowCellDisplayText(rowHandles(0), "Postcode_")

                    ' On a refusal, the cursor is restored before the dialog appears and the
                    ' method exits, so later rows are not processed. Finally still runs.
                    If CanDeleteRecord(RecordID) = True Then
                        ' Lookup finds the object by key in the presenter's collection. A Nothing
                        ' result is skipped without error.
                        Dim Postcode As Postcode = PostcodeList.Lookup(RecordID)
                        If Postcode IsNot Nothing Then
                            Postcode.Delete()
                        End If
                    Else
                        Cursor.Current = oldCursor 'restore cursor
                        _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Postcodes, RecordID, RecordName, False)
                        Exit Sub
                    End If

                Next
            Finally
                Cursor.Current = oldCursor 'restore cursor
            End Try

        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Remove goes through the same confirmation and integrity check, and Handled stops the
        ' navigator's own removal.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' The open edit is ended first so the unit of work's change tracking also counts it.
        PostcodeBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

        'the software determines the row and record via the default selected row
        'the grid does not change

        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty

        ' The record comes from the focused row, not the selection, so only one record is shown
        ' even when several rows are selected.
        GetRecord(RecordID, RecordName)

        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.Postcodes, RecordID, RecordName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)

        'get record id
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns("PostcodeGUID"))

        'record name - combines other fields
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns("Postcode_"))

    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, this resets the row colouring and clears any active filter,
    ''' so every call leaves the grid unfiltered.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow

        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        'background default colouring
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True

        'clear filters
        GridView1.ActiveFilter.Clear()

    End Sub

End Class
End Namespace
