' Handles the client screen's user actions: deleting lookup values, adding phone calls, documents
' and emails, accepting files and mail messages dropped onto the grids, spell checking memo
' fields, showing an open-task badge, printing contacts, documents and client reports, and setting
' up task lookups. Most add and save actions pass ClientGUID to an MPPresenter or ClientContact
' object and then call RefreshContacts, so the grids show the new rows. The shared state is
' ClientGUID, the loaded Client, SpellChecker1 and the _checkAsYouType flag. That flag decides
' both how LoadDictionaries sets up the checker and how the memo Enter and check-complete handlers
' behave. Documents are looked up first in the local document folder and then in the remote
' document path.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpellChecker
Imports System.Globalization
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Implements MPPresenter.IClient, MPPresenter.IClientAccess

    Private Sub OccupationGUIDLookUpEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles OccupationGUIDLookUpEdit.KeyDown

        ' Setting DBNull rather than Nothing leaves the lookup with no selection, and the bound
        ' field becomes a database null.
        If e.KeyCode = Keys.Delete Then OccupationGUIDLookUpEdit.EditValue = DBNull.Value

    End Sub

    Private Sub btnAddPhone_Click(
                   sender As System.Object,
                   e As System.EventArgs
               ) Handles btnAddPhone.Click

        Dim contact As New ClientContact
        ' Unlike adding a document, nothing is refreshed here after the call is processed.
        contact.ProcessPhoneCall(ClientGUID, ClientFullName)


    End Sub

    Private Sub btnAddDocument_Click(
                   sender As System.Object,
                   e As System.EventArgs
               ) Handles btnAddDocument.Click

        Dim contact As New ClientContact
        ' The contacts grid is refreshed only when the add dialog returns OK, so a cancelled add
        ' leaves the grids untouched.
        If contact.AddDocument(ClientGUID) = Windows.Forms.DialogResult.OK Then RefreshContacts()

    End Sub

    Private Sub grdDocuments_DragDrop(
                   sender As System.Object,
                   e As System.Windows.Forms.DragEventArgs
               ) Handles grdDocuments.DragDrop

        ' Only file-system drops are handled; any other dragged data is ignored without a message.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            ' FileDrop data is an array of full path strings, one for each dropped item.
            Dim FileNames As Array = e.Data.GetData(DataFormats.FileDrop)

            Dim NewLine = vbNewLine
            ' {0} is a newline and {1} is the path list. Dropping a and b gives "Adding file/s:",
            ' then a and b on their own lines, a blank line, then "Continue?".
            Dim result As DialogResult = XtraMessageBox.Show(String.Format("Adding file/s: {0}{1}{0}{0}Continue?", NewLine, ResolveShellLink(FileNames)), "Add files to Client", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

            If result = System.Windows.Forms.DialogResult.OK Then ProcessFiles(FileNames)

        End If

    End Sub

    ''' <summary>
    ''' Builds the text by appending each path followed by a newline; no shortcut is followed. An
    ''' empty array gives an empty string because UBound is -1 and the loop does not run.
    ''' </summary>
    Private Shared Function ResolveShellLink(filenames As Array) As String

        Dim filepath As String
        Dim myfiles As String = ""
        For i As Integer = 0 To UBound(filenames)
            ' GetValue returns Object, which is converted implicitly to String here.
            filepath = filenames.GetValue(i)
            myfiles += filepath + vbNewLine
        Next
        Return myfiles


    End Function

    Private Sub ProcessFiles(filenames As Array)
        ' One save object, built with an empty string and False, is reused for every dropped file.
        Dim docSave As New MPPresenter.ClientDocumentSave("", False)
        Dim filepath As String

        For i As Integer = 0 To UBound(filenames)
            filepath = filenames.GetValue(i)

            ' Each file is saved under the current client as a Document contact, with its bare
            ' file name (no folder) passed alongside the full path.
            docSave.SaveDocumentProcess(ClientGUID, filepath, My.Computer.FileSystem.GetName(filepath), MPPresenter.ApplicationEnums.ContactType.Document)

        Next
        ' The refresh runs once after all files are saved, not once per file.
        RefreshContacts()

    End Sub

    ''' <summary>
    ''' Paints a placeholder message in an empty GridView. For example, itemsinGrid "Documents"
    ''' draws "No Documents recorded for the selected Client". The sender must be a GridView or the
    ''' cast throws.
    ''' </summary>
    Private Shared Sub ProcessEmptyDataGrid(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs, itemsinGrid As String)

        Dim msg As String = String.Format("No {0} recorded for the selected Client", itemsinGrid)
        Dim gv As GridView = CType(sender, GridView)
        Dim vi As GridViewInfo = CType(gv.GetViewInfo(), GridViewInfo)

        Dim f As New Font("Tahoma", 8, FontStyle.Regular)

        ' EmptyRows is the area left below the rows; drawing into a rectangle lets long text wrap
        ' inside it.
        Dim loc As Rectangle = vi.ViewRects.EmptyRows
        e.Graphics.DrawString(msg, f, Brushes.Black, loc)

    End Sub

    ''' <summary>
    ''' LayoutView counterpart of the grid version: the text is drawn at a fixed point 10 pixels
    ''' right of and 30 pixels below the client rectangle's top-left corner, so it does not wrap.
    ''' </summary>
    Private Shared Sub ProcessEmptyDataGrid_Layout(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs, itemsinGrid As String)

        Dim msg As String = String.Format("No {0} recorded for the selected Client", itemsinGrid)
        Dim gv As LayoutView = CType(sender, LayoutView)
        Dim vi As LayoutViewInfo = CType(gv.GetViewInfo(), LayoutViewInfo)

        Dim f As New Font("Tahoma", 8, FontStyle.Regular)

        Dim loc As Rectangle = vi.ViewRects.ClientRect
        e.Graphics.DrawString(msg, f, Brushes.Black, loc.Location.X + 10, loc.Location.Y + 30)

    End Sub


    Private Sub grdContacts_DragDrop(sender As Object, e As DragEventArgs) Handles grdContacts.DragDrop

        ' Only the first format the drop reports (without auto-converted formats) picks the
        ' branch. Any other format saves nothing and only refreshes.
        Select Case e.Data.GetFormats(False)(0)

            ' No data is read from the drop in this branch; SaveEmail receives only the client
            ' GUID.
            Case "RenPrivateSourceFolder"
                Dim email2 As New MPPresenter.ClientEmailSave
                email2.SaveEmail(ClientGUID)

            Case "Windows Mail Messages", "Outlook Express Messages", "Windows Live Mail Messages"

                ' The raw message is read from the rfc822 format as a MemoryStream and parsed with
                ' the LumiSoft MIME parser before being saved against the client.
                Dim ms As Stream = CType(e.Data.GetData("Internet Message (rfc822/rfc1522)"), MemoryStream)
                Dim msg As LumiSoft.Net.Mime.Mime = LumiSoft.Net.Mime.Mime.Parse(ms)

                Dim email As New MPPresenter.ClientEmailSave
                email.SaveEmail(ClientGUID, msg)

        End Select

        ' refresh contacts
        RefreshContacts()

    End Sub

    Private Sub ddDocDescription1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ddDescriptionEdit.ButtonClick

        ' Button 0 first posts the in-place editor value and commits the row, so the edited
        ' description is in the data source before the presenter saves contacts.
        If e.Button.Index = 0 Then
            gvDocuments.PostEditor()
            gvDocuments.UpdateCurrentRow()

            presenter.SaveContacts()

        End If

    End Sub


#Region "Spell Checker Stuff"

    ''' <summary>
    ''' Applies every spell checker setting from _checkAsYouType, so that flag must be set before
    ''' this runs.
    ''' </summary>
    Private Sub LoadDictionaries()

        ' Makes all spell checkers [that use shared dictionaries] use the same dictionaries (to reduce the access time).
        Me.SpellChecker1.UseSharedDictionaries = True

        ' Specify the way a spell check is performed: as the user types, or manually.
        If _checkAsYouType Then
            Me.SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.AsYouType
        Else
            Me.SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.OnDemand
        End If

        ' Perform a spell check of the controls in the parent container of the spellChecker1.
        Me.SpellChecker1.ParentContainer = Me

        ' Use the Australian English dictionaries.
        Me.SpellChecker1.Culture = New CultureInfo("en-AU")
        ' When text is selected, that selection is checked before the rest of the control.
        Me.SpellChecker1.OptionsSpelling.CheckSelectedTextFirst = DefaultBoolean.True

        Me.SpellChecker1.SpellingFormType = DevExpress.XtraSpellChecker.SpellingFormType.Outlook
        ' As-you-type checking covers every control inside ParentContainer, which is this view.
        Me.SpellChecker1.CheckAsYouTypeOptions.CheckControlsInParentContainer = True
        Me.SpellChecker1.CheckAsYouTypeOptions.ShowSpellCheckForm = True
        Me.SpellChecker1.CheckAsYouTypeOptions.UnderlineStyle = DevExpress.XtraSpellChecker.UnderlineStyle.WavyLine

    End Sub


    ' Handle the KeyDown event for the best result.
    Protected Overridable Sub OnEditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        ' Only plain F7 starts a check; F7 with Shift, Ctrl or Alt is ignored.
        If e.KeyCode = Keys.F7 AndAlso e.Modifiers = 0 Then

            Try
                ' Checks the whole container holding the memo, not just the memo itself. A sender
                ' that is not a MemoEdit throws InvalidCastException, which this handler does not
                ' catch.
                Me.SpellChecker1.CheckContainer(CType(sender, MemoEdit).Parent)
            Catch ex As NullReferenceException

                ' it's due to right mouse activating of menu while the control responds
                Return

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Empty or Nothing text is skipped, so the checker is not run on blank memos.
    ''' </summary>
    Protected Overridable Sub DoCheck(ctl As ClientViewMemoEdit)

        If Not String.IsNullOrEmpty(ctl.Text) Then
            SpellChecker1.Check(ctl)

        End If
    End Sub

    Private Sub OnMemoEditEnter(sender As Object, e As EventArgs)

        ' In as-you-type mode the spelling form is turned off and the memo's existing text is
        ' checked as soon as it is entered. The form stays off afterwards, overriding the True set
        ' in LoadDictionaries.
        If _checkAsYouType Then
            SpellChecker1.CheckAsYouTypeOptions.ShowSpellCheckForm = False

            DoCheck(CType(sender, vellaLix.UI.ClientViewMemoEdit))
        End If

    End Sub

    Public ReadOnly Property CurrentUserID As Integer
        Get
            ' Read on every access, so it follows whichever user is current at the time.
            Return My.Application.CurrentUser.UserID
        End Get
    End Property

    Private Sub btnAddEmail_Click(sender As Object, e As EventArgs) Handles btnAddEmail.Click

        Dim emailForm As New ClientEmailAdd(ClientGUID)
        ' The email form is shown modally, and contacts are not refreshed when it closes.
        emailForm.ShowDialog()

    End Sub

    Private Sub ddMaritalStatus_KeyDown(sender As Object, e As KeyEventArgs) Handles ddMaritalStatus.KeyDown

        ' Same Delete handling as the occupation lookup: the marital status becomes a database
        ' null.
        If e.KeyCode = Keys.Delete Then ddMaritalStatus.EditValue = DBNull.Value

    End Sub

    ''' <summary>
    ''' Counts the client's incomplete tasks to pick the Tasks tab image. 0 shows the cabinet icon,
    ''' 1 to 9 use index n-1 (3 open tasks use Images(2)), and 10 or more use Images(9).
    ''' ImagesRedNumeric therefore needs at least ten images.
    ''' </summary>
    Private Sub UpdateTaskCount()

        Dim openTasks As Integer = 0

        For Each item As vellaLix.Data.Task In Client.Task
            If Not item.Completed Then
                openTasks += 1
            End If
        Next

        Select Case openTasks
            Case 0
                tbpTasks.CaptionImage = My.Resources.cabinet_16
            Case Is < 10
                tbpTasks.CaptionImage = ImagesRedNumeric.Images(openTasks - 1)
            Case Else
                tbpTasks.CaptionImage = ImagesRedNumeric.Images(9)
        End Select

    End Sub

    Private Sub ClientLayout_ShowCustomization(sender As Object, e As EventArgs) Handles ClientLayout.ShowCustomization
        ' The layout is saved, with True, every time the customization form is opened.
        SaveLayout(True)
    End Sub

    Public WriteOnly Property CancellationQty As Integer
        Set(value As Integer)
            ' Write-only: the count is only shown as text and is never read back.
            txtCancellationQty.Text = CStr(value)
        End Set
    End Property

    ''' <summary>
    ''' Copies the chosen title's gender into the gender field. Null values, Guid.Empty, titles not
    ''' found in _titleList and titles without a gender all leave the gender unchanged.
    ''' </summary>
    Private Sub ClientTitleGUIDLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ClientTitleGUIDLookUpEdit.EditValueChanged

        With _titleList
            If Not IsDBNull(ClientTitleGUIDLookUpEdit.EditValue) Then
                If Not Guid.Empty.Equals(ClientTitleGUIDLookUpEdit.EditValue) Then
                    Dim title As Titles = .Lookup(ClientTitleGUIDLookUpEdit.EditValue)
                    If Not IsNothing(title) AndAlso Not IsNothing(title.TitleGender) Then
                        ddGender.EditValue = title.TitleGender
                        ddGender.Refresh()
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' When a referral is checked as current and the setting forbids several current referrals, the
    ''' focused referral becomes the only current one. Unchecking does nothing here.
    ''' </summary>
    Private Sub ddCurrentReferral_CheckedChanged(sender As Object, e As EventArgs) Handles ddCurrentReferral.CheckedChanged

        Dim currentGUID As Object

        If CType(sender, CheckEdit).Checked AndAlso Not My.Application.MPS.AllowMultipleCurrentReferrals Then

            currentGUID = gvReferral2.GetFocusedRowCellValue(colReferralGUID)

            ' The handler is detached during the loop, so the property changes it makes cannot
            ' re-enter this method.
            RemoveHandler ddCurrentReferral.CheckedChanged, AddressOf ddCurrentReferral_CheckedChanged

            For Each item As Referral In Client.Referrals
                ' The match is by ReferralGUID against the focused row's value. If that value is
                ' Nothing, nothing matches and every referral is cleared.
                If Not item.ReferralGUID.Equals(currentGUID) Then
                    item.IsCurrentReferral = False
                Else
                    item.IsCurrentReferral = True
                End If
            Next

            AddHandler ddCurrentReferral.CheckedChanged, AddressOf ddCurrentReferral_CheckedChanged

        End If

    End Sub

    Private Sub SpellChecker1_CheckCompleteFormShowing(sender As Object, e As DevExpress.XtraSpellChecker.FormShowingEventArgs) Handles SpellChecker1.CheckCompleteFormShowing
        If _checkAsYouType Then
            ' Suppresses the "check complete" form in as-you-type mode, where it would appear
            ' after each check.
            e.Handled = True

        End If
    End Sub

    Friend Sub SaveSpellingOptions()
        ' Friend so the hosting form can save the options; they are written under
        ' SpellCheckerOptionsRegLocation and read back from there by LoadSpellingOptions.
        SpellChecker1.SaveToRegistry(SpellCheckerOptionsRegLocation)

    End Sub

    Private Sub LoadSpellingOptions()

        SpellChecker1.RestoreFromRegistry(SpellCheckerOptionsRegLocation)

    End Sub


#End Region

    ''' <summary>
    ''' Prints the selected contact through the print dialog
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnPrint_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnPrint.ButtonClick

        Try

            ' The DBNull test guards the Guid cast, so a focused row without a contact GUID prints
            ' nothing.
            If Not IsDBNull(gvContacts.GetFocusedRowCellValue(colContactGuidContacts)) Then

                Dim ContactGUID As Guid = CType(gvContacts.GetFocusedRowCellValue(colContactGuidContacts), Guid)

                ' The same report class is built here from a contact GUID with False, and in
                ' PrintAllContacts from the client GUID with True.
                Dim res = New rptClientPhoneCallPrint(ContactGUID, False)

                res.PrintDialog()

            End If

        Catch ex As Exception
            ' Any failure while building or printing the report is shown in a message box and not
            ' passed up.
            XtraMessageBox.Show(String.Format("Error loading/printing report{0}Error msg: {1}", vbNewLine, ex.Message), "Unable to load report", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub PrintAllContacts()

        Try

            Dim res = New rptClientPhoneCallPrint(ClientGUID, True)

            ' Preview the document.
            res.ShowPreview()
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error loading/printing report{0}Error msg: {1}", vbNewLine, ex.Message), "Unable to load report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnPrintAllContacts_Click(sender As Object, e As EventArgs) Handles btnPrintAllContacts.Click
        PrintAllContacts()
    End Sub

    ''' <summary>
    ''' The stored location is appended to each folder with no separator added. For example, folder
    ''' "C:\Docs\" plus "a.pdf" gives "C:\Docs\a.pdf". Returns False only when the file is in
    ''' neither place.
    ''' </summary>
    Private Function PrintCurrentDocument(FilePath As String) As Boolean

        Dim targetFile As String
        targetFile = FilePath
        Dim MyFile As String

        MyFile = My.Application.MPS.LocalDocumentFolder & targetFile

        If Not File.Exists(MyFile) Then
            'Not in local drive, check remote location
            MyFile = My.Application.MPS.RemoteDocumentPath & targetFile

            If Not File.Exists(MyFile) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("File not found in either the Local or Network document locations specified in Options > Documents", "Error retrieving file", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        End If

        ' True is returned even if printing fails, because PrintDocument catches its own errors.
        PrintDocument(MyFile)

        Return True

    End Function

    Private Sub PrintAllDocuments()

        ' Show returns a DialogResult; it is held here as an Integer and compared with OK.
        Dim res As Integer = DevExpress.XtraEditors.XtraMessageBox.Show("Print all Documents to the default printer?", "Confirm print action", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If res = Windows.Forms.DialogResult.OK Then

            Dim MyFile As String = ""

            Try

                ' Only items that have a location and ContactTypeID 4 are printed. Files found in
                ' neither folder are skipped silently, unlike when a single document is printed.
                For Each item As Contacts In ContactsDocDataset
                    If Not IsDBNull(item.DocumentLocation) AndAlso item.ContactTypes.ContactTypeID = 4 Then
                        Dim targetFile As String
                        targetFile = item.DocumentLocation

                        ' stopNow becomes True when the file exists in either location, and it
                        ' gates the print.
                        Dim stopNow As Boolean = False

                        MyFile = My.Application.MPS.LocalDocumentFolder & targetFile
                        If Not File.Exists(MyFile) Then
                            'Not in local drive, check remote location
                            MyFile = My.Application.MPS.RemoteDocumentPath & targetFile
                            If File.Exists(MyFile) Then
                                stopNow = True
                            End If
                        Else
                            stopNow = True
                        End If

                        If stopNow Then
                            PrintDocument(MyFile)
                        End If

                    End If

                Next

            Catch ex As Exception
                ' The first exception ends the whole loop. MyFile shows the last path that was
                ' built, which may not be the item that failed.
                XtraMessageBox.Show(String.Format("Error printing file{0}Error msg: {1}{0}{2}", vbNewLine, ex.Message, MyFile), "Unable to open file", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Opens the file with its associated program using the shell "Print" verb and a hidden window,
    ''' so the file type must have a print verb registered. Using disposes only the Process object,
    ''' not the started program.
    ''' </summary>
    Private Sub PrintDocument(filepath As String)
        Try
            Using processName As New Process()
                With processName.StartInfo
                    .FileName = filepath
                    .Verb = "Print"
                    .WindowStyle = ProcessWindowStyle.Hidden
                End With
                processName.Start()
            End Using

        Catch ex As Exception
            MsgBox(String.Format("Error trying to print document {0}{1}{2}", filepath, vbNewLine, ex.Message))

        End Try

    End Sub

    Private Sub btnPrintDoc_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnPrintDoc.ButtonClick
        ' The focused row's stored location is passed on, and the True/False result is ignored.
        PrintCurrentDocument(gvDocuments.GetFocusedRowCellValue(colDocumentLocation))
    End Sub

    Private Sub btnPrintAllDocs_Click(sender As Object, e As EventArgs) Handles btnPrintAllDocs.Click
        PrintAllDocuments()
    End Sub

    Private Sub btnDeleteDoc_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnDeleteDoc.ButtonClick
        DeleteDocument()
    End Sub

    Private Sub btnDeletePhoneEmail_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnDeletePhoneEmail.ButtonClick
        DeleteContact()
    End Sub

    Friend Sub PrintClientHistory()

        ' Runs only when a client GUID is set and a Client object is loaded.
        If ClientGUID <> Nothing AndAlso ClientGUID <> Guid.Empty AndAlso Client IsNot Nothing Then

            Dim l As New MPPresenter.LayoutProcessor
            ' Gets the History section's field list from clientDetailsLayout; the report also
            ' receives the client's name and the first ClientHistory object.
            Dim dt As DataTable = l.GetFieldListFromLayoutFile(MPPresenter.ApplicationEnums.ClientDetailsSection.History, clientDetailsLayout, False)

            Dim rpt As New ClientHistoryOutput(Client.ClientFirstLastName, dt, ClientHistory.Object(0))
            rpt.ShowPreviewDialog()

        End If

    End Sub

    Friend Sub PrintConsultationNotes()

        If ClientGUID <> Nothing AndAlso ClientGUID <> Guid.Empty AndAlso Client IsNot Nothing Then

            Dim l As New MPPresenter.LayoutProcessor
            Dim dt As DataTable = l.GetFieldListFromLayoutFile(MPPresenter.ApplicationEnums.ClientDetailsSection.Consultations, clientDetailsLayout, False)

            ' setup for print
            Dim xpc As DevExpress.Xpo.DB.SelectedData = vwClientAppointments.GetSelectedData($"WHERE TM1.ClientGUID = '{ClientGUID}' AND AppointmentStartTime < '{Format(DateAdd(DateInterval.Day, 1, Today), "yyyy-MM-dd")}'", "ORDER BY AppointmentStartTime DESC")

            ' xpc holds the client's appointments that start before tomorrow's date, so today's
            ' are included, sorted newest first.
            Dim rpt As New ConsultationOutput(Client.ClientFirstLastName, dt, xpc)
            rpt.ShowPreviewDialog()

        End If

    End Sub

    Friend Sub PrintClientDetails()

        ' Unlike the history and consultation prints, no check on ClientGUID or Client is made
        ' first.
        Dim res = New ClientDetailsOutput(ClientGUID)

        ' Preview the document.
        res.ShowPreviewDialog()

    End Sub

    Private Sub btnRefreshDocs_Click(sender As Object, e As EventArgs) Handles btnRefreshDocs.Click
        ' The refresh button calls LoadContacts, not RefreshContacts as the add actions do.
        LoadContacts()
    End Sub

    ''' <summary>
    ''' Attached to gvTasks. In the new-item row, the view and delete buttons are swapped for
    ''' disabled editors, so they cannot act on a row that is not saved yet.
    ''' </summary>
    Private Sub gvClientResources_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvTasks.CustomRowCellEdit
        Dim view As GridView = CType(sender, GridView)

        If e.Column.Name = "colViewResource" Then
            If view.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = repoDisabledViewBE

            End If
        End If

        If e.Column.Name = "colDeleteResource" Then
            If view.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = repoDisabledDeleteBE

            End If
        End If

    End Sub

    Private Sub gvTasks_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvTasks.InitNewRow

        Dim view As GridView = CType(sender, GridView)
        ' Fills the new task with the current client and Completed = False. It writes through
        ' FocusedRowHandle, so the focused row must be the new one.
        view.SetRowCellValue(view.FocusedRowHandle, colClientGUIDTask, ClientGUID)
        view.SetRowCellValue(view.FocusedRowHandle, colCompleted, False)

    End Sub

#Region "collection lookup"

    Private Sub RefreshPractitionersComboList(xpc As XPCollection(Of Users))

        ' A list of task practitioners filtered from the list of staff members

        repoUsersCCBE.DataSource = xpc
        ' Users are stored by UserID and shown by first and last name.
        repoUsersCCBE.ValueMember = "UserID"
        repoUsersCCBE.DisplayMember = "UserFirstLastName"

    End Sub

    Private Sub RefreshTaskTemplates(xpc As XPCollection(Of TaskTemplate))

        ' The column is bound to the TaskTemplate reference, and ValueMember "This" makes each
        ' list value a TaskTemplate object so the two match.
        colTaskTemplateGUID.FieldName = "TaskTemplate!"

        repoTaskTemplateLUE.ValueMember = "This"
        repoTaskTemplateLUE.DisplayMember = "Name"
        repoTaskTemplateLUE.DataSource = xpc
        repoTaskTemplateLUE.NullText = String.Empty
        repoTaskTemplateLUE.Columns.Clear()

        repoTaskTemplateLUE.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Task List"))
        ' A second column for FileName, width 5, is added beside the Name column.
        repoTaskTemplateLUE.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FileName", "FileName", 5, FormatType.None, "", True, HorzAlignment.Default))

        ' With the text box hidden, a template can only be picked from the list. The list shows 14
        ' rows with no header or footer, and clearing to null is allowed.
        repoTaskTemplateLUE.TextEditStyle = TextEditStyles.HideTextEditor
        repoTaskTemplateLUE.ShowHeader = False
        repoTaskTemplateLUE.ShowFooter = False

        repoTaskTemplateLUE.DropDownRows = 14
        repoTaskTemplateLUE.AllowNullInput = DefaultBoolean.True


    End Sub

    Public WriteOnly Property TaskTemplateLookUpList As XPCollection(Of TaskTemplate) Implements MPPresenter.IClient.TaskTemplateLookUpList
        Set(value As XPCollection(Of TaskTemplate))
            ' The list is stored and the editor rebuilt each time. A Nothing value still rebuilds
            ' it, leaving the lookup with no data source.
            _taskTemplateList = value
            If value IsNot Nothing Then
                RefreshTaskTemplates(_taskTemplateList)
            Else
                RefreshTaskTemplates(Nothing)
            End If
        End Set
    End Property

#End Region

End Class
End Namespace
