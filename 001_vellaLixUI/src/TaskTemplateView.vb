' Provides the maintenance screen for task templates. A DevExpress grid is bound to an XPO
' collection handed in through TaskTemplateList, and saving and deleting are passed on to a
' TaskTemplatePresenter that is built around this view. On Load, the presenter loads first. The
' grid is then locked when the user lacks the CoreData permission. Deletes go through a
' confirmation and a referential-integrity check before the presenter removes the bound object;
' otherwise the host shows the blocking records. Rows need a Name, and a button editor copies an
' attached file into a local Resources folder.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports CalteBex
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums


Namespace vellaLix.UI
Public Class TaskTemplateView

    Implements IMaintenanceControlGrid
    Implements MPPresenter.ITaskTemplate

    Implements MPPresenter.IReport

    ''' <summary>
    ''' Host screen supplied by the constructor; used to show related records for the focused
    ''' template and the records that block a deletion.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    ''' <summary>
    ''' Warning flyout created in InitialiseFlyout; ShowFlyout dereferences it, so InitialiseFlyout
    ''' must run first, as the constructor ensures.
    ''' </summary>
    Private _fp As MaintenanceFlyoutWarning
    Private _readOnly As Boolean


    Private presenter As TaskTemplatePresenter
    ''' <summary>
    ''' Collection currently bound to the grid; set and read through TaskTemplateList.
    ''' </summary>
    Private _editedList As DevExpress.Xpo.XPCollection(Of Data.TaskTemplate)
    ''' <summary>
    ''' IDField and FieldName are grid column names used to read the focused row and to validate
    ''' rows, so they must match the view's columns.
    ''' </summary>
    Const IDField As String = "TaskTemplateGUID"
    Const FieldName As String = "Name"

    Public Sub New(BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        ' The flyout is created before the presenter and before Load, so ShowFlyout can be called
        ' safely when permissions are checked.
        InitialiseFlyout()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        presenter = New TaskTemplatePresenter(Me)
        _baseMaintenance = BaseMaintenance
        ' The embedded navigator buttons get readable tooltip hints.
        MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Delete"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
    End Sub

    Public Property TaskTemplateList() As DevExpress.Xpo.XPCollection(Of Data.TaskTemplate) Implements ITaskTemplate.TaskTemplateList
        Get
            Return _editedList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.TaskTemplate))
            _editedList = value
            With MaintenanceGridControl
                ' DataMember is cleared so the grid binds to the collection itself rather than to
                ' a nested list, and assigning DataSource rebinds the grid to the new collection.
                .DataMember = ""
                .DataSource = _editedList
            End With
            ' Columns are resized after each rebind so their widths fit the newly assigned data.
            gvTaskTemplate.BestFitColumns()
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
    End Sub


    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges

        ' IsValid always returns True, so presenter.Update always runs here; the per-row Name
        ' check happens in ValidateRow instead.
        If IsValid() Then
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel


    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title carries the current date formatted as yyyyMMdd.
        MainForm.ExportReportToExcel(gvTaskTemplate, String.Format("Data Maintenance - Task Templates ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid

        ' Opens the print preview only when printing is available; otherwise the user is told to
        ' check the printer.
        If MaintenanceGridControl.IsPrintingAvailable Then MaintenanceGridControl.ShowPrintPreview() Else DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles gvTaskTemplate.KeyDown


        ' The Delete key goes through the same confirmed delete path as the navigator button;
        ' Handled stops the grid's own handling.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As System.Guid) As Boolean
        ' Asks the referential-integrity helper whether the TaskTemplate with this ID may be
        ' removed.
        Dim ri As New MaintenanceReferentialIntegrity
        Return ri.OKToDelete(MaintenanceTables.TaskTemplate, RecordID)

    End Function

    Public Sub DeleteRecord() Implements ITaskTemplate.DeleteRecord, IMaintenanceControlGrid.DeleteRecord

        Dim result = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)

        If result = System.Windows.Forms.DialogResult.OK Then

            ' ID and name come from the focused row; the name is used only when showing the
            ' records that block the deletion.
            Dim RecordID As System.Guid = gvTaskTemplate.GetFocusedRowCellValue(gvTaskTemplate.Columns(IDField))
            Dim RecordName As String = gvTaskTemplate.GetFocusedRowCellValue(gvTaskTemplate.Columns(FieldName))

            If CanDeleteRecord(RecordID) Then

                With Me.gvTaskTemplate.GridControl
                    ' The object deleted is the binding context's current item of the focused
                    ' view's data source, not a lookup by RecordID, so the binding position must
                    ' match the focused row; when there is no current item, nothing is deleted.
                    Dim ct = CType(.BindingContext(.FocusedView.DataSource).Current, Data.TaskTemplate)

                    If Not IsNothing(ct) Then
                        presenter.Delete(ct)
                    End If
                End With
            Else

                ' When references prevent deletion, the host lists the related records instead of
                ' deleting.
                _baseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.TaskTemplate, RecordID, RecordName, False)
            End If

        End If

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        ' The navigator Remove button is intercepted so deletions always pass through confirmation
        ' and the integrity check.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Change tracking lives in the presenter.
        Return presenter.HasChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

        Dim RecordID As System.Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)

        ' Shows the records linked to the focused template, using the ID and name read by
        ' GetRecord.
        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.TaskTemplate, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As System.Guid, ByRef RecordName As String)

        RecordID = gvTaskTemplate.GetFocusedRowCellValue(gvTaskTemplate.Columns(IDField))
        ' The name is read as display text here, whereas DeleteRecord reads the raw cell value.
        RecordName = gvTaskTemplate.GetFocusedRowCellDisplayText(gvTaskTemplate.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return gvTaskTemplate
        End Get
    End Property

    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvTaskTemplate.ValidateRow
        Dim view As ColumnView = DirectCast(sender, ColumnView)
        Dim columnName As GridColumn = view.Columns(FieldName)
        ' A null or empty Name marks the row invalid and flags the Name column with an error.
        Dim valueName As String = view.GetRowCellValue(e.RowHandle, columnName)
        If String.IsNullOrEmpty(valueName) Then
            e.Valid = False
            view.SetColumnError(columnName, "A  Name must be Entered")
        End If

    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gvTaskTemplate.InvalidRowException
        ' NoAction suppresses the grid's default error dialog, so only the column error from
        ' ValidateRow is shown and focus stays on the invalid row.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the auto filter row, this reapplies the row colours and clears any
        ' active filter, so each call resets filtering.
        Me.gvTaskTemplate.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        gvTaskTemplate.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        gvTaskTemplate.Appearance.Row.Options.UseBackColor = True

        Me.gvTaskTemplate.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTaskTemplate.OptionsView.EnableAppearanceOddRow = True
        Me.gvTaskTemplate.ActiveFilter.Clear()
    End Sub

    Private ReadOnly Property LastUsedFolder As String
        Get
            ' Uses the folder remembered in the registry, falling back to My Documents when none
            ' is stored.
            Dim lastFolder As String = Config.GetRegistryValue("LastUsedFolder")
            If String.IsNullOrEmpty(lastFolder) Then

                Return My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else
                Return lastFolder
            End If
        End Get
    End Property

    Public ReadOnly Property UserID As Integer Implements MPPresenter.ITaskTemplate.UserID, IReport.UserID
        Get
            Return My.Application.CurrentUser.UserID
        End Get
    End Property

    Private Sub repoFilenameBE_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repoFilenameBE.ButtonClick

        ' Button 0 picks a file and copies it locally; button 1 opens the file named in the
        ' focused row.
        Select Case e.Button.Index

            Case 0 'Select file
                With OpenFileDialog1
                    .InitialDirectory = LastUsedFolder
                    .Multiselect = False
                    .FileName = ""
                    .Filter = "All files (*.*)|*.*"
                    .Title = "Please select a file..."
                    .SupportMultiDottedExtensions = False
                    .ShowReadOnly = False
                    .ShowHelp = False
                    If .ShowDialog = System.Windows.Forms.DialogResult.OK And .FileName <> "" Then
                        ' The chosen file's folder is stored so the next dialog opens there.
                        Config.SetRegistryValue("LastUsedFolder", My.Computer.FileSystem.GetFileInfo(.FileName).DirectoryName)
                        Dim senderControl = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
                        ' The editor shows the full destination path under the local document
                        ' folder's Resources subfolder, while only the bare file name is written
                        ' to the FileName cell.
                        senderControl.Text = $"{My.Application.MPS.LocalDocumentFolder}\Resources\{System.IO.Path.GetFileName(.FileName)}"

                        'see if folder exists - if not, create it
                        If Not System.IO.Directory.Exists($"{My.Application.MPS.LocalDocumentFolder}\Resources") Then System.IO.Directory.CreateDirectory($"{My.Application.MPS.LocalDocumentFolder}\Resources")

                        Try
                            FileCopy(.FileName, senderControl.Text)
                            gvTaskTemplate.SetRowCellValue(gvTaskTemplate.FocusedRowHandle, "FileName", System.IO.Path.GetFileName(.FileName))
                        Catch ex As Exception
                            ' If the copy fails, the editor text is cleared and the FileName cell
                            ' is left unchanged.
                            XtraMessageBox.Show(ex.Message, "File cannot be copied", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            senderControl.Text = ""
                        End Try

                    End If

                End With
            Case 1 'Open file
                If gvTaskTemplate.GetFocusedRowCellValue("FileName") IsNot Nothing Then
                    ' The stored file name is opened through DocumentManagement with an empty
                    ' Guid.
                    DocumentManagement.OpenEditResource(gvTaskTemplate.GetFocusedRowCellValue("FileName").ToString, Guid.Empty)
                End If


        End Select
    End Sub
    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        ' Pops up the warning flyout over the grid.
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout

        _fp = New MaintenanceFlyoutWarning()
        ' The grid is the owner so the flyout is positioned over it; it is hidden straight away
        ' until ShowFlyout is called.
        _fp.FlyoutPanel1.OwnerControl = MaintenanceGridControl

        Controls.Add(_fp)

        _fp.FlyoutPanel1.HidePopup(True)

    End Sub

    Private Sub TaskTemplateView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The presenter loads data first; the permission check then makes the grid read-only,
        ' disables both file buttons and shows the warning flyout.
        presenter.Load()
        If Not Data.PermissionsManager.HasPermission(Data.Permissions.CoreData) Then
            gvTaskTemplate.OptionsBehavior.ReadOnly = True
            repoFilenameBE.Buttons(0).Enabled = False
            repoFilenameBE.Buttons(1).Enabled = False
            ShowFlyout()
        End If
    End Sub

End Class
End Namespace
