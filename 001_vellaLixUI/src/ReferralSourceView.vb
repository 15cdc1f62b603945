' Lets users view, edit, delete, print and export referral source records in a grid, and serves a
' shared maintenance host through IMaintenanceControlGrid. A ReferralSourcePresenter built around
' this view holds the XPO collection and its unit of work, and the ReferralSourceList setter binds
' a collection to ReferralSourceBindingSource, which feeds GridView1. Changes go through the
' binding source, and ApplyChanges hands them to presenter.Update. A deletion, started by the
' Delete key or the navigator's Remove button, asks the user to confirm and checks references to
' the record. It then deletes the item or passes the record to the host to show what refers to it.
Imports vellaLix.MPPresenter.ApplicationEnums
Imports BelteZa.CustomControls

Namespace vellaLix.UI
Public Class ReferralSourceView
    Implements MPPresenter.IReferralSource
    Implements IMaintenanceControlGrid
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.ReferralSourcePresenter
    Private _parent As UI.BaseMaintenance

    'Property Names
    Private Const IDField As String = "ReferralSourceGUID"
    Private Const FieldName As String = "ReferralSource"

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        MyBase.New()
        InitializeComponent()

        UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter receives this view, so the ReferralSourceList getter only works once this
        ' line has run.
        presenter = New MPPresenter.ReferralSourcePresenter(Me)
        _baseMaintenance = BaseMaintenance

        With Me.MaintenanceGridControl.EmbeddedNavigator
            .Buttons.Append.Hint = "Add"
            .Buttons.CancelEdit.Hint = "Cancel Edit"
            .Buttons.Edit.Hint = "Edit"
            .Buttons.EndEdit.Hint = "End Edit"
            .Buttons.First.Hint = "First"
            .Buttons.Last.Hint = "Last"
            .Buttons.Next.Hint = "Next"
            .Buttons.NextPage.Hint = "Next Page"
            .Buttons.Prev.Hint = "Previous"
            .Buttons.PrevPage.Hint = "Previous Page"
            .Buttons.Remove.Hint = "Remove"
        End With
    End Sub

    ''' <summary>
    ''' The getter reads from the presenter, but the setter only rebinds the binding source.
    ''' </summary>
    Public Property ReferralSourceList() As DevExpress.Xpo.XPCollection(Of Data.ReferralSource) Implements MPPresenter.IReferralSource.ReferralSourceList
        Get
            Return presenter.ReferralSourceList
        End Get

        Set(value As DevExpress.Xpo.XPCollection(Of Data.ReferralSource))
            With ReferralSourceBindingSource
                ' Binding is suspended while the source changes so the grid does not refresh
                ' against a half-set source; an empty DataMember binds the collection itself.
                .SuspendBinding()
                .DataSource = value
                .DataMember = String.Empty
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True, so this always commits.
        If IsValid() Then
            ' Ending the edit first moves a pending grid edit into the object before the presenter
            ' updates.
            ReferralSourceBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        Me.ReferralSourceBindingSource.AddNew()
    End Sub

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        Me.ReferralSourceBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        Dim datenow As DateTime = DateTime.Now
        ' The title ends with today's date as an eight-digit year, month and day stamp; GridView1
        ' is exported as it is shown.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Referral Resource ({0})", Format(datenow, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If Me.MaintenanceGridControl.IsPrintingAvailable() Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key handled stops the grid's own processing, so only the confirmed
            ' delete path runs.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        ' A new integrity checker is made for each call; it reports whether the record with this
        ' ID may be deleted.
        Return New MPPresenter.MaintenanceReferentialIntegrity().OKToDelete(MaintenanceTables.ReferralSource, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim myTable As MaintenanceTables = MaintenanceTables.ReferralSource
        Dim ID As Guid, Name As String, result As DialogResult

        result = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' The key and name come from the focused row, so deletion always acts on the row the user
        ' has selected.
        ID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), System.Guid)
        Name = CType(GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName)), String)
        If CanDeleteRecord(ID) = True Then
            ' The item is found by key in the bound collection; if it is not there, nothing is
            ' deleted.
            Dim Item As Data.ReferralSource = Me.ReferralSourceList.Lookup(ID)
            If Not Item Is Nothing Then Item.Delete()
        Else
            ' When the record is still referenced, the host is given the key and name so it can
            ' list the related records.
            _baseMaintenance.ShowDeletionRelatedRecords(myTable, ID, Name, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            ' Handling Remove here replaces the navigator's direct removal with the confirmation
            ' and integrity check in DeleteRecord.
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ending the edit first lets a still-open grid edit count as a tracked change.
        Me.ReferralSourceBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' These defaults are replaced by GetRecord through its ByRef parameters.
        Dim ID As Guid = Guid.Empty
        Dim Name As String = String.Empty
        GetRecord(ID, Name)
        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.ReferralSource, ID, Name, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), System.Guid)
        RecordName = CType(GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName)), String)
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        ' Row colours and even and odd row appearances are set whether the filter row is shown or
        ' hidden.
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True

        'Clear Filters
        GridView1.ActiveFilter.Clear()
    End Sub
End Class
End Namespace
