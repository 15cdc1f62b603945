' Shows one client's tasks in an editable grid bound to an XPO collection, and lets the user add,
' edit, delete and colour them. The constructor builds that collection, filtered to the client and
' sorted by due date, and then fills the lookup editors. Every collection on the form reads
' through one unit of work, so grid edits, deletions and new templates stay pending until
' CommitChanges runs. Choosing a template fills the row's message, due date and attachment from
' the template's data. Delete permission is checked in the constructor, on the delete button and
' on the Delete key.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports System.Text

Namespace vellaLix.UI
Public Class TasksForm

    ''' <summary>
    ''' Client whose tasks are shown; it filters the grid collection and is written into each new
    ''' row.
    ''' </summary>
    Private _client As Guid
    ''' <summary>
    ''' Appointment date; it is the created date of new rows and the base that a template's
    ''' DefaultDelay days are added to.
    ''' </summary>
    Private _apptDate As DateTime
    ''' <summary>
    ''' Shared by the grid, all lookups and the template dialog, so objects picked in a lookup
    ''' belong to the same session as the tasks they are assigned to.
    ''' </summary>
    Private _session As New UnitOfWork(XpoDefault.DataLayer)
    Private xpcClientTasks As XPCollection(Of Data.Task)

#Region " Construction "

    Public Sub New(ByVal ApptDate As Date, ByVal ClientGUID As Guid)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lueClientName.Enabled = False
        ' The client is fixed for this form, so the lookup is locked and its drop-down button
        ' hidden.
        lueClientName.Properties.Buttons(0).Visible = False

        ' set icons
        Me.Icon = My.Resources.bpa

        ' save vars
        _apptDate = ApptDate
        _client = ClientGUID
        ' Sorted descending by DateDue, so the tasks due latest appear at the top.
        xpcClientTasks = New XPCollection(Of Data.Task)(_session,
                                                        CriteriaOperator.Parse("Client = ?", ClientGUID),
                                                        New SortProperty("DateDue", DevExpress.Xpo.DB.SortingDirection.Descending))

        'set last appointment date
        Me.deCreateDate.EditValue = ApptDate

        'setup UI
        Me.UcFormHeader1.Init("Create/Edit Task", False)
        Me.gcTasksAssigned.DataSource = xpcClientTasks

        ' set control properties
        InitEditors()

        ' Set after InitEditors has given the lookup its client list, so the value can be shown as
        ' a name.
        lueClientName.EditValue = ClientGUID

        ' The repository item is shared by every row, so disabling its button removes deletion
        ' from the whole grid.
        If MainForm.PermittedToRun(MPHelp.Permissions.Tasks__Delete_Task, False) = False Then _
            CType(Me.colDelete.ColumnEdit, RepositoryItemButtonEdit).Buttons(0).Enabled = False

    End Sub
#End Region

#Region " Methods "
    Private Sub RefreshClientLookup()

        With lueClientName.Properties
            .ValueMember = "ClientGUID" ' name of primary key field
            .DisplayMember = "FullName"
            ' Passing Nothing as criteria loads every client, sorted by FullName.
            .DataSource = New DevExpress.Xpo.XPCollection(Of Data.Client)(_session, Nothing, New SortProperty("FullName", DevExpress.Xpo.DB.SortingDirection.Ascending))
            .NullText = String.Empty
            .Columns.Clear()
            .Columns.Add(New LookUpColumnInfo("FullName", "Client List"))
            .TextEditStyle = TextEditStyles.HideTextEditor
            .ShowHeader = False
            .ShowFooter = False
            .DropDownRows = 14
            .AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        End With

    End Sub
    ''' <summary>
    ''' Only users whose UserEnabled flag is 1 are offered; the values stored are UserID.
    ''' </summary>
    Private Sub RefreshPractitionersComboList()
        'fill select user combo list
        repoPractitionersCCBE.DataSource = New DevExpress.Xpo.XPCollection(Of Data.Users)(_session,
                                                                            CriteriaOperator.Parse("[UserEnabled] = 1"),
                                                                            New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        repoPractitionersCCBE.ValueMember = "UserID"
        repoPractitionersCCBE.DisplayMember = "UserFirstLastName"

    End Sub
    Private Sub RefreshTaskTemplates()
        With repoTaskTemplateLUE
            ' Binding the column to the key of the referenced template makes the cell value match
            ' this lookup's TaskTemplateGUID value member.
            colTaskTemplateGUID.FieldName = "TaskTemplate!Key"
            .DataSource = New DevExpress.Xpo.XPCollection(Of Data.TaskTemplate)(_session, Nothing, New SortProperty("Name", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' PopulateColumns creates a column for every template property, and the loop below
            ' then hides all of them except Name.
            .ForceInitialize()
            .PopulateColumns()
            .ValueMember = "TaskTemplateGUID"
            .DisplayMember = "Name"
            For Each column As LookUpColumnInfo In .Columns
                If column.FieldName <> "Name" Then
                    column.Visible = False
                End If
            Next
            .NullText = String.Empty
            .TextEditStyle = TextEditStyles.HideTextEditor
            .ShowHeader = False
            .ShowFooter = False
            .DropDownRows = 14
            .AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        End With
    End Sub
    ''' <summary>
    ''' Unlike the list above, this lookup lists every user, disabled ones included.
    ''' </summary>
    Private Sub RefreshPractitionerLookUp()
        With repoPractitionerLUE
            .ValueMember = "UserID" ' name of primary key field
            .DisplayMember = "UserFirstLastName"
            .DataSource = New DevExpress.Xpo.XPCollection(Of Data.Users)(_session, Nothing, New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
            .NullText = String.Empty
            .Columns.Clear()
            .Columns.Add(New LookUpColumnInfo("UserFirstLastName", "Practitioner List"))
            .TextEditStyle = TextEditStyles.HideTextEditor
            .ShowHeader = False
            .ShowFooter = False
            .DropDownRows = 14
            .AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        End With
    End Sub
    ''' <summary>
    ''' RefreshTaskTemplates is also called again after a new template is added, so the template
    ''' lookup can be rebuilt without the others.
    ''' </summary>
    Private Sub InitEditors()
        RefreshClientLookup()
        RefreshPractitionersComboList()
        RefreshTaskTemplates()
        RefreshPractitionerLookUp()

    End Sub
    ''' <summary>
    ''' Marks the focused task deleted in the unit of work; the row leaves the database only on the
    ''' next CommitChanges. Any answer other than OK leaves the task untouched.
    ''' </summary>
    Private Sub gbarAlerts_DeleteRecord(sender As Object, e As EventArgs)
        If MainForm.PermittedToRun(MPHelp.Permissions.Tasks__Delete_Task, False) = True Then
            Dim tempResult As DialogResult = XtraMessageBox.Show("Are you sure you want to delete this Task?", "Confirm Delete", MessageBoxButtons.OKCancel)
            If tempResult <> DialogResult.OK Then Return

            Dim tempGridControl As GridControl = gvTasksAssigned.GridControl
            ' delete record from DB
            Dim tempTasks = CType(tempGridControl.BindingContext(tempGridControl.FocusedView.DataSource).Current, Data.Task)
            If Not IsNothing(tempTasks) Then
                _session.Delete(tempTasks)
            End If
        End If

    End Sub

    Private Sub UcFormHeader1_CustomizeForm(sender As Object, e As EventArgs) Handles UcFormHeader1.CustomizeForm
        Me.lcMain.ShowCustomizationForm()
    End Sub
#End Region

#Region " Save "
    Private Sub beSave_Click(sender As Object, e As EventArgs) Handles beSave.Click
        SaveChanges()
    End Sub
    ''' <summary>
    ''' Every changed task that is not an SMS reply must have at least one user. Each one without
    ''' users adds its own line, so two such tasks give two lines in one message. Then nothing is
    ''' saved, and DialogResult None keeps the form open.
    ''' </summary>
    Private Function SaveChanges() As Boolean
        'run validation
        Dim sbMessage As New StringBuilder("")
        For Each task As Data.Task In CType(gvTasksAssigned.DataSource, XPCollection(Of Data.Task))
            If task.HasChanges AndAlso task.IsSMSReply = False Then
                If String.IsNullOrWhiteSpace(task.UserIDs) Then
                    sbMessage.AppendLine(String.Format("At least one User must be selected for Task: ""{0}""", task.Message.Trim))
                End If
            End If
        Next
        If sbMessage.ToString.Trim <> "" Then
            XtraMessageBox.Show(sbMessage.ToString.Trim, "Task Validation", MessageBoxButtons.OK)
            Me.DialogResult = DialogResult.None
            Return False
        End If

        ' save data to DB
        MainForm.ShowNewWaitDialog("Saving changes...")
        Try
            ' Pushes the value in the open cell editor into its row, so a value still being typed
            ' is included in the commit.
            gvTasksAssigned.PostEditor()
            _session.CommitChanges()
        Catch ex As Exception
            ' The wait dialog is hidden on both the failure and the success path before returning.
            MainForm.HideNewWaitDialog()
            Return False
        End Try
        MainForm.HideNewWaitDialog()
        Return True
    End Function
#End Region

#Region " Delete "

    Private Sub repoDeleteBE_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoDeleteBE.ButtonClick
        'delete row from grid
        If MainForm.PermittedToRun(MPHelp.Permissions.Tasks__Delete_Task, False) = True Then
            gbarAlerts_DeleteRecord(sender, e)

        End If
    End Sub
#End Region

#Region " New "

    Private Sub beAddNewTemplate_Click(sender As Object, e As EventArgs) Handles beAddNewTemplate.Click
        ' The dialog works in this form's unit of work. Committing after it therefore also saves
        ' any pending grid edits and deletions, not just the new template.
        Dim frmAddTemplate As New TaskTemplateAdd(_session, Nothing)
        frmAddTemplate.ShowDialog()
        If frmAddTemplate.DialogResult = DialogResult.OK AndAlso
            frmAddTemplate.TaskTemplate.Name <> "" Then
            _session.CommitChanges()
            ' Reloads the template lookup so the new template can be picked.
            RefreshTaskTemplates()
        End If

    End Sub

    ' row is added
    Private Sub gvTasksAssigned_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvTasksAssigned.InitNewRow
        ' set new task values to the current appointment and client
        Dim tempGridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The focused handle is the new row here, so the new task is stamped with this client and
        ' the appointment date.
        tempGridView.SetRowCellValue(tempGridView.FocusedRowHandle, colClientGUID, _client)
        tempGridView.SetRowCellValue(tempGridView.FocusedRowHandle, colDateCreated, _apptDate)
    End Sub

#Region " Grid Population "
    ''' <summary>
    ''' Both lookups are handled here, but the value is always resolved against
    ''' repoTaskTemplateLUE's data source. A cleared lookup converts to Guid.Empty and blanks the
    ''' message, due date and attachment.
    ''' </summary>
    Private Sub repoTaskLUE_EditValueChanged(sender As Object, e As EventArgs) Handles repoTaskLUE.EditValueChanged, repoTaskTemplateLUE.EditValueChanged
        Dim tempLookEdit As DevExpress.XtraEditors.LookUpEdit = CType(sender, DevExpress.XtraEditors.LookUpEdit)
        Dim tempTaskGUID As Guid = CType(tempLookEdit.EditValue, Guid)
        If Not IsNothing(tempTaskGUID) AndAlso tempTaskGUID <> Guid.Empty Then
            Dim tempRowIndex As Integer = repoTaskTemplateLUE.GetDataSourceRowIndex("TaskTemplateGUID", tempTaskGUID)

            gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colMessage, repoTaskTemplateLUE.GetDataSourceValue("DefaultMessage", tempRowIndex))

            ' set due date interval
            Dim tempDateInterval = repoTaskTemplateLUE.GetDataSourceValue("DefaultDelay", tempRowIndex)
            If Not IsNothing(tempDateInterval) Then
                ' Example: a DefaultDelay of 7 makes the due date seven days after the
                ' appointment. CDbl means fractional delays add part of a day.
                gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colDateDue, _apptDate.AddDays(CDbl(tempDateInterval)))
            Else
                gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colDateDue, Nothing)
            End If

            'set attachment
            gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colAttachment, repoTaskTemplateLUE.GetDataSourceValue("FileName", tempRowIndex))
        Else
            gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colMessage, Nothing)
            gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colDateDue, Nothing)
            gvTasksAssigned.SetRowCellValue(gvTasksAssigned.FocusedRowHandle, colAttachment, Nothing)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' The new item row gets the disabled button, so a row not yet added cannot be deleted; all
    ''' other rows get the working one.
    ''' </summary>
    Private Sub gvTasksAssigned_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvTasksAssigned.CustomRowCellEdit
        Dim tempGridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Column.Name = "colDelete" Then
            If tempGridView.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = repoDisabledBE
            Else
                e.RepositoryItem = repoDeleteBE
            End If
        End If

    End Sub
#End Region

#Region " Attachments "

    ''' <summary>
    ''' SelectFileForTask returns "NORESULT" when the dialog is cancelled.
    ''' </summary>
    Private Sub repoLnkAttachment_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repoLnkAttachment.ButtonClick
        'change attachment
        Dim tempFilePath As String = DocumentManagement.SelectFileForTask
        ' check if the user cancelled the select file dialog
        If tempFilePath = "NORESULT" Then Exit Sub

        'move file into client files
        If DocumentManagement.CopyResourceFileToClient(CType(lueClientName.EditValue, Guid), tempFilePath) = True Then
            ' Only the file name is stored; opening it later combines that name with the row's
            ' client GUID.
            Me.gvTasksAssigned.SetFocusedRowCellValue(colAttachment, Path.GetFileName(tempFilePath))
        End If

    End Sub
    Private Sub repoLnkAttachment_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles repoLnkAttachment.OpenLink

        ' don't do anything if we have an invalid (new) row selected
        If gvTasksAssigned.FocusedRowHandle < 0 Then Exit Sub

        Dim tempClientID As Object = gvTasksAssigned.GetFocusedRowCellValue(colClientGUID)
        If String.Empty.Equals(gvTasksAssigned.GetFocusedRowCellValue(colAttachment)) = False Then
            If DocumentManagement.OpenEditResource(CType(gvTasksAssigned.GetFocusedRowCellValue(colAttachment), String), CType(tempClientID, Guid)) = True Then
                ' When editing the resource reports True, the form saves and closes only if the
                ' save succeeds.
                If SaveChanges() = True Then
                    Me.Close()
                End If
            End If
        End If
    End Sub
#End Region

    Private Sub gvTasksAssigned_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvTasksAssigned.RowStyle
        Dim tempGridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.RowHandle >= 0 Then
            'datadriven
            Dim tempTemplateGUID = tempGridView.GetRowCellValue(e.RowHandle, colTaskTemplateGUID)
            If TypeOf tempTemplateGUID Is Data.TaskTemplate AndAlso Not IsNothing(tempTemplateGUID) Then
                tempTemplateGUID = CType(tempTemplateGUID, Data.TaskTemplate).TaskTemplateGUID
            End If

            Dim tempRowIndex As Integer = repoTaskTemplateLUE.GetDataSourceRowIndex("TaskTemplateGUID", tempTemplateGUID)
            ' A missing template gives an index of -1, and the row keeps its default look.
            If tempRowIndex >= 0 Then
                Dim tempTemplateColour = repoTaskTemplateLUE.GetDataSourceValue("Colour", tempRowIndex)
                If Not IsNothing(tempTemplateColour) Then
                    ' The colour is stored as an ARGB integer. HighPriority lets it override the
                    ' grid's other row appearances.
                    e.Appearance.BackColor = Color.FromArgb(CType(tempTemplateColour, Integer))
                    e.HighPriority = True
                End If
            End If

        End If

    End Sub
    Private Sub gvTasksAssigned_KeyDown(sender As Object, e As KeyEventArgs) Handles gvTasksAssigned.KeyDown
        ' delete key
        If e.KeyCode = Keys.Delete Then
            ' check delete permitted
            If MainForm.PermittedToRun(MPHelp.Permissions.Tasks__Delete_Task, False) = False Then
                ' Without delete permission the Delete key is swallowed before the grid sees it;
                ' with permission it is left to the grid.
                e.Handled = True
            End If
        End If
    End Sub

End Class
End Namespace
