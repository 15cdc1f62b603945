Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class NewTaskView
    Private _task As Data.Task
    Private Property TaskGUID As Guid
    ''' <summary>
    ''' Owns the Task and every object looked up for it. Nothing is saved until CommitChanges in OK;
    ''' Cancel closes without committing, so edits are dropped.
    ''' </summary>
    Private _uowTask As UnitOfWork


    ''' <summary>
    ''' Load new Task form.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa

        ' New Task, clear lookups and note date.
        _uowTask = New UnitOfWork(XpoDefault.DataLayer)
        _task = New Data.Task(_uowTask)
        ' A new task records the current user as its creator.
        _task.CreatedByUserID = My.MyApplication.CurrentUser.UserID

        PopulateFields()

    End Sub

    ''' <summary>
    ''' Load the form if passing in a Task ID to show a Task to edit.
    ''' </summary>
    ''' <param name="TaskGuid">The GUID of the Task to edit.</param>
    ''' <remarks>The selected Task will be edited.</remarks>
    Public Sub New(ByVal TaskGuid As Guid)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _uowTask = New UnitOfWork(XpoDefault.DataLayer)
        _task = _uowTask.GetObjectByKey(Of Data.Task)(TaskGuid)
        _TaskGUID = TaskGuid

        PopulateFields()

    End Sub

    ''' <summary>
    ''' Populate the form fields with an items details.
    ''' </summary>
    Private Sub PopulateFields()

        ' Populate a listing of not-show Active clients for choosing.
        Dim clients As ICollection(Of Data.UserVisibleClientList) = Data.PermissionsManager.ClientList(False, False, False, False, False)

        ' Set Client sorting to 2nd item in list, First / Last name.
        Dim srtcol As New SortingCollection

        Dim usrView As XPView
        Dim taskTemplates As XPCollection(Of Data.TaskTemplate)

        With ddClient.Properties
            ' Change search to 'starts with' default is 'contains' which is slow
            .BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete

            ' Name First/Last or Last/First Names
            If My.MyApplication.MPS.ClientNameLastFirst Then
                .Columns.Item("ClientLastFirstName").Visible = True
                .Columns.Item("ClientFirstLastName").Visible = False
                .DisplayMember = "ClientLastFirstName"
                .Columns.Item("ClientLastFirstName").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                ' Sort follows the visible name column, e.g. index 2 for ClientLastFirstName in
                ' the designer column order.
                .SortColumnIndex = .Columns.IndexOf(.Columns.Item("ClientLastFirstName"))
            Else
                .Columns.Item("ClientLastFirstName").Visible = False
                .Columns.Item("ClientFirstLastName").Visible = True
                .DisplayMember = "ClientFirstLastName"
                .Columns.Item("ClientFirstLastName").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                .SortColumnIndex = .Columns.IndexOf(.Columns.Item("ClientFirstLastName"))
            End If

            .DataSource = clients
            .ValueMember = "ClientGUID"
            .ShowHeader = False
            ' Column 0 is ClientGuid, which is the value member, not shown.
            .Columns(0).Visible = False ' Hide Guid column

            .ForceInitialize()

        End With

        ' Populate a listing of active Users for choosing.
        usrView = Data.vwUsers.GetListActive

        With ddUsers.Properties
            .DataSource = usrView
            .ForceInitialize()
            ' PopulateColumns replaces the designer columns with the view's columns, so hiding and
            ' members are set after it.
            .PopulateColumns()
            .BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
            ' Column 0 is the user ID, which is also the value member.
            .Columns(0).Visible = False ' Hide ID column
            .ValueMember = usrView.Properties(0).Name
            .DisplayMember = usrView.Properties(1).Name
            .ShowHeader = False
        End With

        With UsersCCBE.Properties
            .DataSource = usrView
            .ValueMember = usrView.Properties(0).Name
            .DisplayMember = usrView.Properties(1).Name
        End With

        taskTemplates = New DevExpress.Xpo.XPCollection(Of Data.TaskTemplate)(_uowTask)
        With TaskTemplateLookupEdit.Properties
            .DataSource = taskTemplates
            .ForceInitialize()
            .PopulateColumns()
            .ValueMember = "TaskTemplateGUID"
            .DisplayMember = "Name"
            ' Only the template name is shown; the other columns stay hidden.
            For Each x As DevExpress.XtraEditors.Controls.LookUpColumnInfo In TaskTemplateLookupEdit.Properties.Columns
                If x.FieldName <> "Name" Then
                    x.Visible = False
                End If
            Next
        End With

        ' Fill the lookup values with the Task being edited.
        If IsNothing(_task.Client) Then
            ddClient.EditValue = Nothing
        Else
            ddClient.EditValue = _task.Client.ClientGUID
        End If
        DateCompletedDateEdit.EditValue = _task.DateCompleted
        If Not IsNothing(_task.TaskTemplate) Then
            TaskTemplateLookupEdit.EditValue = _task.TaskTemplate.TaskTemplateGUID
        End If
        UsersCCBE.EditValue = _task.UserIDs

        If _task.DateCompleted.Equals(Nothing) Then
            DateCompletedDateEdit.EditValue = Nothing
        Else
            DateCompletedDateEdit.EditValue = _task.DateCompleted
        End If

        If _task.DateDue.Equals(Nothing) Then
            DateDueDateEdit.EditValue = Nothing
        Else
            DateDueDateEdit.EditValue = _task.DateDue
        End If

        MessageMemoEdit.EditValue = _task.Message
        ddUsers.EditValue = _task.CreatedByUserID
        lnkAttachment.EditValue = _task.FileAttachment
        CompletedCheckEdit.EditValue = _task.Completed

        ' Makes the checked items match UserIDs now that the data source is bound.
        UsersCCBE.RefreshEditValue()

    End Sub

    ''' <summary>
    ''' OK and store changes to the Task
    ''' </summary>
    Public Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click


        ' Validate if no User selected.
        If String.IsNullOrEmpty(UsersCCBE.EditValue) Then

            DevExpress.XtraEditors.XtraMessageBox.Show("No User has been selected to undertake the Task." & vbNewLine &
                                                       "Please select at least one User or press 'Cancel'",
                                                       "No User selected",
                                                       MessageBoxButtons.OK,
                                                       MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Copy inputs back to the Task object.
        _task.Client = _uowTask.FindObject(Of Data.Client)(DevExpress.Data.Filtering.CriteriaOperator.Parse("ClientGUID = ?", New Object() {ddClient.EditValue}))

        _task.TaskTemplate = _uowTask.FindObject(Of Data.TaskTemplate)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TaskTemplateGUID = ?", New Object() {TaskTemplateLookupEdit.EditValue}))

        _task.UserIDs = UsersCCBE.EditValue
        _task.Completed = CompletedCheckEdit.EditValue
        _task.DateCompleted = DateCompletedDateEdit.EditValue
        ' A task marked completed with no completion date gets today's date.
        If _task.Completed = True Then
            If _task.DateCompleted.Equals(Nothing) Then
                _task.DateCompleted = Today
            End If
        End If
        _task.DateDue = DateDueDateEdit.EditValue
        _task.Message = MessageMemoEdit.EditValue
        ' ddUsers is disabled, so this writes back the creator loaded in PopulateFields.
        _task.CreatedByUserID = ddUsers.EditValue
        _task.FileAttachment = lnkAttachment.EditValue


        ' Check that the file attachment has been copied to Resources / the Client
        If Not String.IsNullOrEmpty(lnkAttachment.EditValue) Then

            ' Without a client the file goes to Resources; with one it goes to that client's
            ' folder.
            If IsNothing(_task.Client) Then

                If DocumentManagement.CopyFileToResources(lnkAttachment.EditValue) = False Then
                    ' Leaves the dialog open with nothing committed, so the user can retry or
                    ' cancel.
                    Return
                End If
            Else
                If DocumentManagement.CopyResourceFileToClient(ddClient.EditValue, lnkAttachment.EditValue) = False Then
                    Return
                End If
            End If

            ' Store FileName in the DB so we don't use the full path.
            _task.FileAttachment = IO.Path.GetFileName(lnkAttachment.EditValue)

        End If


        ' Set before the commit so the caller sees OK once the form closes.
        DialogResult = DialogResult.OK

        If Not IsNothing(_uowTask) Then _uowTask.CommitChanges()

        ' Close the form.
        Me.Close()

    End Sub


    ''' <summary>
    ''' User has clicked 'Cancel' - close the form and discard any changes.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub DateDueDateEdit_Properties_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles DateDueDateEdit.Properties.ButtonClick
        ' Index 1 is the Delete button added after the Combo button in the designer; it clears the
        ' due date.
        If e.Button.Index = 1 Then
            DateDueDateEdit.EditValue = Nothing
        End If
    End Sub

    Private Sub CompletedCheckEdit_EditValueChanged(sender As Object, e As EventArgs) Handles CompletedCheckEdit.EditValueChanged
        Select Case CompletedCheckEdit.Checked
            Case False
                DateCompletedDateEdit.EditValue = Nothing
            Case True
                ' Re-ticking the box restores the stored completion date, if there is one, rather
                ' than resetting it to today.
                If Not _task.DateCompleted.Equals(Nothing) Then
                    DateCompletedDateEdit.EditValue = _task.DateCompleted
                Else
                    DateCompletedDateEdit.EditValue = Today
                End If
        End Select
    End Sub

    Private Sub TaskTemplateLookupEdit_EditValueChanged(sender As Object, e As EventArgs)

        Dim nm As Object
        nm = TaskTemplateLookupEdit.GetColumnValue("FileName")
        lnkAttachment.EditValue = nm
        MessageMemoEdit.EditValue = TaskTemplateLookupEdit.GetColumnValue("DefaultMessage")
        If Not IsNothing(TaskTemplateLookupEdit.GetColumnValue("DefaultDelay")) Then
            ' Due date is today plus DefaultDelay days, e.g. a delay of 14 gives the date two
            ' weeks from today.
            DateDueDateEdit.EditValue = DateAdd(DateInterval.Day, TaskTemplateLookupEdit.GetColumnValue("DefaultDelay"), Today)
        Else
            ' A template without a delay leaves the task with no due date.
            DateDueDateEdit.EditValue = Nothing
        End If

    End Sub

    Private Sub NewTaskView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Attached here rather than with Handles so that setting the template in PopulateFields
        ' during construction does not overwrite the saved message, attachment and due date with
        ' template defaults.
        AddHandler TaskTemplateLookupEdit.EditValueChanged, AddressOf TaskTemplateLookupEdit_EditValueChanged
    End Sub

    Private Sub btnAttachment_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles lnkAttachment.ButtonClick
        Dim str As String
        str = DocumentManagement.SelectFileForTask()
        ' "NORESULT" means no file was picked; the current attachment is kept.
        If str <> "NORESULT" Then lnkAttachment.Text = str
    End Sub

    Private Sub btnAttachment_Properties_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkAttachment.Properties.OpenLink
        ' Open correct path for the attachment
        Dim clientGUID As Object
        clientGUID = ddClient.EditValue
        If Not String.Empty.Equals(lnkAttachment.Text) Then
            If Not String.IsNullOrEmpty(lnkAttachment.Text) Then
                ' Only a selected client's folder receives a copy before the file is opened;
                ' otherwise it opens from Resources.
                If Not IsNothing(clientGUID) Then
                    ' Copy the resource file to the client folder too.
                    If DocumentManagement.CopyResourceFileToClient(ddClient.EditValue, lnkAttachment.Text) = False Then
                        Exit Sub
                    End If
                End If
            End If
            DocumentManagement.OpenEditResource(lnkAttachment.Text, clientGUID)
            ' The form closes without the commit done in OK.
            Me.Close()
        End If
    End Sub

End Class
End Namespace
