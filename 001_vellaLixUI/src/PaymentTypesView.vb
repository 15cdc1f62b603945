' Maintenance grid for payment types, acting as the view for a PaymentTypesPresenter that the
' constructor creates and hands this view to through IPaymentTypes. Assigning PaymentTypesList
' binds a collection to the grid, while reading it returns the presenter's collection, which
' deletion and lookup go through. The Delete key and the navigator's Remove button both lead to
' DeleteRecord, which refuses System rows, asks for confirmation, then checks referential
' integrity before deleting the object or showing the blocking related records through the
' injected IBaseMaintenance. ApplyChanges commits through the presenter, and HasChanges reports
' the state of the presenter's unit of work.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars

Namespace vellaLix.UI
Public Class PaymentTypesView
    Implements IPaymentTypes
    Implements IMaintenanceControlGrid

#Region "Private/Protected Variables"
    ''' <summary>
    ''' Host maintenance screen, used only to show related records for a payment type.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    Private presenter As PaymentTypesPresenter
    ''' <summary>
    ''' Field names used to find the focused row's key and display name; they must match the field
    ''' names of GridView1's columns.
    ''' </summary>
    Const IDField As String = "PaymentTypeGUID"
    Const FieldName As String = "PaymentType"
#End Region

#Region "Constructor"
    Public Sub New(ByVal BaseMaintenance As vellaLix.MPPresenter.IBaseMaintenance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        ' The presenter receives this view through the IPaymentTypes interface.
        Me.presenter = New PaymentTypesPresenter(Me)
        _baseMaintenance = BaseMaintenance
        ' These hints appear as tooltips on the grid's embedded navigator buttons.
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove"
    End Sub
#End Region

#Region "Implements IPaymentTypes"

    Public Property PaymentTypesList() As DevExpress.Xpo.XPCollection(Of Data.PaymentTypes) Implements IPaymentTypes.PaymentTypesList
        Get
            ' Reads from the presenter rather than from the grid's DataSource, so DeleteRecord
            ' looks objects up in the presenter's collection.
            Return Me.presenter.PaymentTypesList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.PaymentTypes))
            With Me.MaintenanceGridControl
                .DataSource = value
                ' An empty DataMember binds the collection itself as the row source.
                .DataMember = ""
            End With
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        'Not used here as handled by Data Entry Form
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' IsValid always returns True, so every call reaches presenter.Update.
        If IsValid() = True Then
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        'Not used here
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The report title carries today's date as an eight-digit year, month and day stamp.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Payment Types ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Opens print preview only when the grid reports that printing is available, otherwise
        ' explains why it cannot.
        If Me.MaintenanceGridControl.IsPrintingAvailable = True Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            'Prevent the keypress being applied on the grid
            DeleteRecord()
            ' Marking the key handled stops the grid from running its own delete, so the checks in
            ' DeleteRecord always apply.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        ' Asks the referential integrity helper whether any other table still refers to this
        ' payment type.
        Return (New MaintenanceReferentialIntegrity).OKToDelete(ApplicationEnums.MaintenanceTables.TxPaymentTypes, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        ' System rows are refused before any confirmation is shown.
        If CBool(Me.GridView1.GetFocusedRowCellValue(Me.colSystem)) = True Then
            'It is a System value and can not be deleted
            XtraMessageBox.Show("Sorry, you may not delete a System required value - you can Disable it to prevent it showing.", "System Value", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim result As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
            If result = DialogResult.OK Then
                ' Key and display name are read before the integrity check because the related
                ' records screens need both.
                Dim RecordID As Guid = CType(Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField)), Guid)
                Dim RecordName As String = CType(Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName)), String)
                If Me.CanDeleteRecord(RecordID) = True Then
                    ' The object is found by key in the presenter's collection, and nothing
                    ' happens if no match is found.
                    Dim PaymentType As Data.PaymentTypes = Me.PaymentTypesList.Lookup(RecordID)
                    If PaymentType IsNot Nothing Then
                        ' Delete is called on the persistent object itself, not on the grid row.
                        PaymentType.Delete()
                    End If
                Else
                    'Display the Related Records Maintenance that needs to be handled before this record can be deleted
                    Me._baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.TxPaymentTypes, RecordID, RecordName, False)
                    'Show the Related Appointments (Only in Future appointments though - Pre Actioned can remain)
                    Me._baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.TxPaymentTypes, RecordID, RecordName, True)
                End If

            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Remove is sent through DeleteRecord, and marking the click handled stops the navigator's
        ' default removal.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Pending changes come from the presenter's unit of work, not from the grid.
        Return Me.presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' Start empty, then GetRecord overwrites both through ByRef.
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        Me._baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.TxPaymentTypes, RecordID, RecordName, False)
        'Show the Related Appointments
        Me._baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.TxPaymentTypes, RecordID, RecordName, True)
    End Sub

    ''' <summary>
    ''' Reads the focused row's key and display name in the same way that DeleteRecord does.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField)), Guid)
        RecordName = CType(Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName)), String)
    End Sub


    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        'Enable the auto filter row in the Grid
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        ' Every call applies the PowderBlue row colour and the even and odd row appearances,
        ' whatever the argument is.
        Me.GridView1.Appearance.Row.BackColor = Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        ' Clearing the active filter means that switching the filter row on or off starts with
        ' every row showing.
        Me.GridView1.ActiveFilter.Clear()
    End Sub

    ''' <summary>
    ''' Decides per cell whether an editor may open: a new item row is always editable, a System row
    ''' whose PaymentType contains "(PCI)" is fully locked, another System row allows only the
    ''' Enabled column, and a non-System row is unrestricted. For example, on a System row named
    ''' "Card (PCI)", even the Enabled cell cannot be changed.
    ''' </summary>
    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        'Restrict editing if system value
        Dim SystemValue As Boolean = CType(Me.GridView1.GetFocusedRowCellValue(Me.colSystem), Boolean)
        ' The System flag is read before this test, but a new item row ignores it.
        If Me.GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = False Then
            If SystemValue = True Then
                If CType(Me.GridView1.GetFocusedRowCellValue(Me.colPaymentType), String).Contains("(PCI)") Then
                    e.Cancel = True 'Can never edit Payment Types references "(PCI)" in them
                Else
                    'Only allow editing the Enabled Field
                    If Me.GridView1.FocusedColumn.Equals(Me.colEnabled) = False Then e.Cancel = True
                End If

            End If
        End If
    End Sub
#End Region

End Class
End Namespace
