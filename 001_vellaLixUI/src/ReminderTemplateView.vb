' Maintains a grid of reminder message templates through DevExpress XPO collections. The grid and
' binding source handle the editing, and the presenter owns the data and its unit of work. The
' presenter gets this view at construction; whatever it assigns to ReminderTemplateList is bound
' to the grid, while reads of that property come back from the presenter. Saving is held back
' until, among the default-flagged templates, contact types 2, 3 and 6 each have one. Ticking a
' template as default clears the flag on the other templates of the same contact type.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports IBaseMaintenance = vellaLix.MPPresenter.IBaseMaintenance
Imports DevExpress.XtraGrid.Views.Grid

Namespace vellaLix.UI
Public Class ReminderTemplateView
    Implements IReminderTemplate, IMaintenanceControlGrid

    ''' <summary>
    ''' Built in the constructor with this view; it supplies the template list, the unit of work
    ''' used for deletes, and Update for saves.
    ''' </summary>
    Private presenter As ReminderTemplatePresenter

    ''' <summary>
    ''' Grid column names used to read the focused row's key and display name.
    ''' </summary>
    Const IDField As String = "TemplateID"
    Const FieldName As String = "TemplateName"

    ''' <summary>
    ''' The find panel is set up before the presenter exists, so it is in place before the presenter
    ''' can bind any data.
    ''' </summary>
    Sub New(BaseMaintenance As MPPresenter.IBaseMaintenance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' Add any initialization after the InitializeComponent() call.
        presenter = New ReminderTemplatePresenter(Me)
        _baseMaintenance = BaseMaintenance

        ' Set button hints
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

        ' The grid is editable, but the character count is computed at draw time, so its column is
        ' locked.
        gvReminderTemplates.OptionsBehavior.Editable = True
        Me.colCharacterCount.OptionsColumn.AllowEdit = False

    End Sub

#Region " Interface "

    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    ''' <summary>
    ''' The getter returns the presenter's collection rather than the grid's DataSource, so
    ''' validation and default clearing work on the presenter's objects.
    ''' </summary>
    Property ReminderTemplateList As DevExpress.Xpo.XPCollection(Of Data.Templates) Implements IReminderTemplate.ReminderTemplateList
        Get
            Return presenter.ReminderTemplateList
        End Get

        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Templates))
            ' Binding then best-fitting sizes the columns to the rows just loaded.
            MaintenanceGridControl.DataSource = value
            gvReminderTemplates.BestFitColumns()
        End Set

    End Property

    Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        ReminderTemplateBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' EndEdit pushes any pending cell edit into the bound object before the presenter updates; an
    ''' invalid set of defaults skips both.
    ''' </summary>
    Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If Me.IsValid Then
            ReminderTemplateBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Dim Valid As Boolean = Me.ValidateDefaults
        If Not Valid Then DevExpress.XtraEditors.XtraMessageBox.Show("Please set a Default Practice Email, SMS Reminder and SMS Confirmation before continuing", "Defaults not set", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return Valid
    End Function

    ''' <summary>
    ''' Scans every template and returns True only when contact types 2, 3 and 6 each have at least
    ''' one default. Example: defaults only on types 2 and 3 give False, and IsValid shows the
    ''' error.
    ''' </summary>
    Private Function ValidateDefaults() As Boolean 'Email and SMS Requirement enforced due to their priority in their relevant functions, i.e. email reminders, sms reminders and sms confirmations

        Dim EmailDefault As Boolean = False
        Dim ReminderSMSDefault As Boolean = False
        Dim ConfirmationSMSDefault As Boolean = False

        For Each template In Me.ReminderTemplateList
            If template.DefaultTemplate Then
                Select Case template.ContactTypeID
                    Case 2
                        EmailDefault = True
                    Case 3
                        ReminderSMSDefault = True
                    Case 6
                        ConfirmationSMSDefault = True
                End Select
            End If
        Next

        ' And on Booleans is a plain logical conjunction here; all three flags must be set.
        Return EmailDefault And ReminderSMSDefault And ConfirmationSMSDefault

    End Function

    Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        ReminderTemplateBindingSource.CancelEdit()
    End Sub

    Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The file name gets today's date as yyyyMMdd appended in brackets.
        MainForm.ExportReportToExcel(gvReminderTemplates, String.Format("Data Maintenance - Reminder Templates ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Delete is routed to the confirming DeleteRecord, and Handled stops the grid's own key
    ''' handling.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles gvReminderTemplates.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Needs an OK confirmation, then looks up the focused row's TemplateID in the presenter's unit
    ''' of work and marks that object for deletion there; nothing here commits it.
    ''' </summary>
    Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' An empty key cell converts to 0 through CType.
        Dim RecordID As Integer = CType(Me.gvReminderTemplates.GetFocusedRowCellValue(Me.gvReminderTemplates.Columns(IDField)), Integer)
        Dim ReminderTemplate = presenter.uOW.FindObject(Of Data.Templates)(CriteriaOperator.Parse("TemplateID = ?", RecordID))

        ' When no object matches the ID, nothing is deleted and no message is shown.
        If Not ReminderTemplate Is Nothing Then
            presenter.uOW.Delete(ReminderTemplate)
        End If
    End Sub

    ''' <summary>
    ''' The navigator's Remove button uses the same confirmation path as the Delete key, and Handled
    ''' stops the default removal.
    ''' </summary>
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' With no data source there can be no pending changes.
        If IsNothing(Me.ReminderTemplateBindingSource.DataSource) Then Return False

        ' Ending the current edit first lets a half-typed cell count as a change.
        Me.ReminderTemplateBindingSource.EndEdit()
        Return CType(Me.ReminderTemplateBindingSource.DataSource, DataSet).HasChanges

    End Function

    Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        DevExpress.XtraEditors.XtraMessageBox.Show("Nothing to display", "Reminder Templates", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Returns the focused row's ID and the displayed text of its name through its ByRef arguments.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Integer, ByRef RecordName As String)

        RecordID = CType(Me.gvReminderTemplates.GetFocusedRowCellValue(Me.gvReminderTemplates.Columns(IDField)), Integer)
        RecordName = Me.gvReminderTemplates.GetFocusedRowCellDisplayText(Me.gvReminderTemplates.Columns(FieldName))

    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return gvReminderTemplates
        End Get

    End Property

    WriteOnly Property ContactTypeList As XPCollection(Of Data.ContactTypes) Implements IReminderTemplate.ContactTypeList
        Set(value As XPCollection(Of Data.ContactTypes))
            ' The contact type editor stores ContactTypeID in the cell and shows the ContactType
            ' text.
            repoContactTypeID.DataSource = value
            repoContactTypeID.ValueMember = "ContactTypeID"
            repoContactTypeID.DisplayMember = "ContactType"
        End Set
    End Property

    ''' <summary>
    ''' Along with toggling the filter row, each call reapplies the row colours and clears any
    ''' active filter.
    ''' </summary>
    Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow

        gvReminderTemplates.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        gvReminderTemplates.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        gvReminderTemplates.Appearance.Row.Options.UseBackColor = True
        gvReminderTemplates.OptionsView.EnableAppearanceEvenRow = True
        gvReminderTemplates.OptionsView.EnableAppearanceOddRow = True
        gvReminderTemplates.ActiveFilter.Clear()

    End Sub

    Private Sub gvReminderTemplates_CustomRowCellEdit(sender As Object,
           e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvReminderTemplates.CustomRowCellEdit

        ' subject line is only applicable to emails, so disable for SMS
        If e.Column Is Me.colMessageSubjectLine Then
            ' An empty contact type, or any value other than 2, gets the disabled subject editor,
            ' so only type 2 rows can edit the subject.
            If IsNothing(gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID)) OrElse
                Not gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID).Equals(2) Then
                e.RepositoryItem = repoMessageSubjectLineDisabled
            End If
        End If

    End Sub

    ''' <summary>
    ''' When a default checkbox is being ticked, this clears DefaultTemplate on every other template
    ''' with the same contact type. Example: ticking template 5 of type 3 clears the flag on all
    ''' other type 3 templates. Unticking changes nothing else.
    ''' </summary>
    Private Sub gvReminderTemplates_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvReminderTemplates.CellValueChanging

        If e.Column Is colDefaultTemplate Then

            ' The IDs come from the focused row, which the checkbox edit is taking place in.
            Dim CurrentTemplateID As Integer = CType(gvReminderTemplates.GetFocusedRowCellValue(colTemplateID), Integer)
            Dim CurrentContactTypeID As Integer = CType(gvReminderTemplates.GetFocusedRowCellValue(colContactTypeID), Integer)

            ' The handler is detached while other templates are changed and attached again
            ' afterwards, so those changes do not run this handler again in a nested call.
            RemoveHandler gvReminderTemplates.CellValueChanging, AddressOf gvReminderTemplates_CellValueChanging
            If e.Value.Equals(True) Then
                For Each Template In Me.ReminderTemplateList
                    If Not Template.TemplateID = CurrentTemplateID AndAlso Template.ContactTypeID = CurrentContactTypeID Then
                        Template.DefaultTemplate = False
                    End If
                Next
            End If

            AddHandler gvReminderTemplates.CellValueChanging, AddressOf gvReminderTemplates_CellValueChanging

        End If

    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles gvReminderTemplates.CustomDrawCell
        If e.Column Is Me.colCharacterCount Then
            'Don't bother counting characters for emails, outside of typical range
            If Not IsNothing(gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID)) AndAlso Not gvReminderTemplates.GetRowCellValue(e.RowHandle, colContactTypeID).Equals(2) Then
                ' Len of an empty text gives 0; a text such as "Hi there" shows 8.
                e.DisplayText = Len(gvReminderTemplates.GetRowCellValue(e.RowHandle, colTemplateText)).ToString
            Else
                ' Rows of type 2, or with no contact type yet, show N/A instead of a count.
                e.DisplayText = "N/A"
            End If
        End If

    End Sub

#End Region

End Class
End Namespace
