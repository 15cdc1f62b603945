' Drives the template and letter editor: it loads templates or files into the rich edit control,
' prompts for and performs saves, exports or emails the document, and binds the lookup lists and
' field lists that the presenter fills. LoadTemplate resolves a template name to a file and hands
' it to LoadFileMain, which may first route through SaveDocumentWithVerification when unsaved
' changes must be confirmed. The AllowChange, AlreadySaved, IsTemplate and SelectedTemplate state
' set during loading decides which save branch runs later. Changing the template dropdown reloads
' a letter through MainForm. The client dropdown feeds the appointment list back through the
' presenter and the ClientAppointmentList setter.
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm
    Implements ITemplateEditorTX

    ''' <summary>
    ''' Loads a document into the editor, either as a template with an untitled caption and no
    ''' current file name, or as an ordinary file under its own name. When a save prompt is required
    ''' and the user cancels it, the method returns before any editor state changes. After loading,
    ''' the first section's page size is adjusted so orientation and paper kind match its
    ''' dimensions.
    ''' </summary>
    Sub LoadFileMain(filename As String, IsTemplate As Boolean, RequireSavePrompt As Boolean, IsNewLabelTemplate As Boolean) Implements ITemplateEditorTX.LoadFileMain
        Me.IsTemplate = IsTemplate
        If RequireSavePrompt Then
            ' Any result other than Cancel, including None when there was nothing to save, lets
            ' the load continue.
            If Me.SaveDocumentWithVerification(RequireSavePrompt, False) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Both flags are reset so the new document counts as unsaved; SaveDocumentWithVerification
        ' later uses AlreadySaved to choose between a plain save and the client record save path.
        AllowChange = False
        AlreadySaved = False

        If Not String.IsNullOrEmpty(filename) Then
            'MP-983
            If IsTemplate Then
                ' A template name resolved by LoadTemplate may point to a file that does not exist
                ' yet, for example the .rtf fallback path; in that case a blank template file is
                ' created instead of loading one.
                If File.Exists(filename) Then
                    Me.RichEditControl.LoadDocumentTemplate(filename)
                Else
                    Me.CreateBlankTemplateFile(filename)
                End If
                ' The caption ends in " [Untitled]" so that SaveDocumentWithVerification can strip
                ' it when building a default file name; a template named "Referral" gives
                ' "Referral [Untitled]".
                If Not SelectedTemplate.Equals("Blank") Then
                    Me.Text = SelectedTemplate & " [Untitled]"
                ElseIf IsNewLabelTemplate Then
                    Me.Text = "New Label [Untitled]"
                Else
                    Me.Text = "New [Untitled]"
                End If

                ' Clearing the current file name keeps a save from overwriting the template file
                ' itself.
                Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = ""

            Else
                Me.RichEditControl.LoadDocument(filename)
                Me.Text = Path.GetFileName(filename)
            End If
        Else
            ' With no file name, the parameterless LoadDocument of the rich edit control is
            ' called, which lets the user choose a file.
            Me.RichEditControl.LoadDocument()
        End If

        ' The editor is made editable on every load path, whatever the previous document's state.
        Me.RichEditControl.ReadOnly = False

        ' Only IsNewLabelTemplate leads to the inner block, so an existing label template skips
        ' label document creation here.
        If Me.IsLabelTemplate Or IsNewLabelTemplate Then
            If IsNewLabelTemplate Then
                ' The wait dialog is closed before the new label document is built.
                MainForm.HideNewWaitDialog()
                Me.CreateNewLableTemplateDocument()
            End If
        End If

        'Landscape fix when user changes orientation
        If RichEditControl.Document.Sections(0).Page.Height = 29.69330596923828 Then
            ' A page whose height equals this exact value is reset to 29.7 by 21 and marked
            ' portrait; the comparison is exact, so a value that differs only slightly is left
            ' unchanged.
            RichEditControl.Document.Sections(0).Page.Height = 29.7
            RichEditControl.Document.Sections(0).Page.Width = 21
            RichEditControl.Document.Sections(0).Page.Landscape = False
        End If

        'Portrait fix when user changes orientation
        If RichEditControl.Document.Sections(0).Page.Width = 29.69330596923828 Then
            ' The mirror case: a page whose width equals the exact value becomes 29.7 wide by 21
            ' high and is marked landscape.
            RichEditControl.Document.Sections(0).Page.Width = 29.7
            RichEditControl.Document.Sections(0).Page.Height = 21
            RichEditControl.Document.Sections(0).Page.Landscape = True
        End If

        'A4 fix when user changes orientation
        If Math.Round(RichEditControl.Document.Sections(0).Page.Width, 1) = 29.7 OrElse
           Math.Round(RichEditControl.Document.Sections(0).Page.Height, 1) = 29.7 Then
            ' Rounding to one decimal lets near values match; a width of 29.69 rounds to 29.7, so
            ' the paper kind becomes A4 in either orientation.
            RichEditControl.Document.Sections(0).Page.PaperKind = Printing.PaperKind.A4
        End If

    End Sub

    ''' <summary>
    ''' Overload for callers that never create a new label template; it forwards with
    ''' IsNewLabelTemplate set to False.
    ''' </summary>
    Sub LoadTemplate(TemplateName As String, RequireSavePrompt As Boolean, IsReload As Boolean) Implements ITemplateEditorTX.LoadTemplate
        LoadTemplate(TemplateName, RequireSavePrompt, False, IsReload)
    End Sub

    ''' <summary>
    ''' Resolves a template name to a file under TemplateLocation, syncs the template dropdown, then
    ''' loads the file through LoadFileMain as a template. A Nothing name does nothing beyond
    ''' setting IsTemplate. The wait dialog opened here is closed on the early exit and again after
    ''' loading.
    ''' </summary>
    Sub LoadTemplate(TemplateName As String, RequireSavePrompt As Boolean, IsNewLabelTemplate As Boolean, IsReload As Boolean) Implements ITemplateEditorTX.LoadTemplate

        IsTemplate = True
        If Not TemplateName Is Nothing Then

            ' Automatic culture detection for spell checking is turned off before the new document
            ' is loaded.
            Me.RichEditControl.Options.SpellChecker.AutoDetectDocumentCulture = False

            MainForm.ShowNewWaitDialog(String.Format("Creating {0} document...", TemplateName))

            If TemplateName.Equals("") Then
                ' An empty name maps to the "Blank" template, or "Blank Label" when a new label
                ' template is requested, so both resolve to ordinary files in the template folder.
                TemplateName = "Blank"
                If IsNewLabelTemplate Then
                    TemplateName = "Blank Label"
                End If
            End If

            ' Path and file name for template to be used
            If TemplateLocation = String.Empty Then
                ' When no template folder is set, the user files folder is used and stored through
                ' the TemplateLocation property, so later loads reuse it.
                TemplateLocation = My.MyApplication.MPS.UserFiles
            End If

            ' Asking again for the template that is already shown is ignored, unless a new label
            ' template or an explicit reload is requested.
            If SelectedTemplate = TemplateName AndAlso Not IsNewLabelTemplate AndAlso Not IsReload Then
                MainForm.HideNewWaitDialog()
                Exit Sub  'document already loaded
            End If

            SelectedTemplate = TemplateName

            ' Extensions are tried in order .docx, .doc, .rtf; if none exists the .rtf path is
            ' kept, and LoadFileMain then creates a blank file there.
            selectedTemplatePath = Path.Combine(TemplateLocation, String.Format("{0}.docx", TemplateName))
            If Not My.Computer.FileSystem.FileExists(selectedTemplatePath) Then
                selectedTemplatePath = Path.Combine(TemplateLocation, String.Format("{0}.doc", TemplateName))
            End If

            If Not My.Computer.FileSystem.FileExists(selectedTemplatePath) Then
                selectedTemplatePath = Path.Combine(TemplateLocation, String.Format("{0}.rtf", TemplateName))
            End If

            'Update the dropdown to reflect the selected Template
            If IsNothing(ddTemplatesContainer.EditValue) OrElse Not ddTemplatesContainer.EditValue = ddTemplates.GetKeyValueByDisplayValue(TemplateName) Then
                ' The change handler is detached and FromSaveTemplate is raised while the dropdown
                ' is set in code, so selecting the matching entry does not trigger a second letter
                ' load through MainForm.GetLetter.
                RemoveHandler Me.ddTemplatesContainer.EditValueChanged, AddressOf ddTemplatesContainer_EditValueChanged
                FromSaveTemplate = True
                ddTemplatesContainer.EditValue = ddTemplates.GetKeyValueByDisplayValue(TemplateName)
                FromSaveTemplate = False
                AddHandler Me.ddTemplatesContainer.EditValueChanged, AddressOf ddTemplatesContainer_EditValueChanged
            End If

            ' Depending on if we are loading a template or a file, we ll have to save it with a copy or normally 
            LoadFileMain(selectedTemplatePath, True, RequireSavePrompt, IsNewLabelTemplate)
            MainForm.HideNewWaitDialog()

            ' Label details are loaded only after the document and its caption are in place.
            LoadLabelTemplateDetails()

            Me.RichEditControl.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Saves the current document if it has unsaved changes or if Save As is requested, and returns
    ''' Cancel, Yes, No, or None when there was nothing to save. Callers such as LoadFileMain stop
    ''' only on Cancel. The OpenXml default format applies to any save dialog shown from here.
    ''' </summary>
    Private Function SaveDocumentWithVerification(requireSavePrompt As Boolean, IsSaveAs As Boolean) As DialogResult
        RichEditControl.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.OpenXml

        ' The wait dialog is closed before any message box or save dialog can appear.
        MainForm.HideNewWaitDialog()

        ' A document counts as changed only when the control is modified and the caption carries
        ' an asterisk, so both must be set for the prompt to appear.
        If (RichEditControl.Modified AndAlso Me.Text.Contains("*")) OrElse IsSaveAs Then   'if the docuyment is either modified OR Save document has been requested then... 
            ' Without a prompt the answer defaults to Yes and the save proceeds directly.
            Dim result As DialogResult = Windows.Forms.DialogResult.Yes
            If requireSavePrompt Then
                result = MessageBox.Show(String.Format("Save changes to {0}?", Me.Text.Replace("*", "")), "Question", MessageBoxButtons.YesNoCancel)
            End If

            If result = Windows.Forms.DialogResult.Cancel Then Return Windows.Forms.DialogResult.Cancel

            'work with a copy of the file...
            Dim copy As String = RichEditControl.Options.DocumentSaveOptions.CurrentFileName   'keep a copy of the original ( If working with a client file record) 


            If result = Windows.Forms.DialogResult.Yes Then
                If AlreadySaved And Not IsSaveAs Then
                    'if ad-hoc or client file record letter that has already been saved before and not save as, then save the file
                    If Not String.IsNullOrEmpty(RichEditControl.Options.DocumentSaveOptions.DefaultFileName) Then RichEditControl.Options.DocumentSaveOptions.DefaultFileName = String.Format("{0} Document ({1:MMddyyyy})", Path.GetFileNameWithoutExtension(Text.Replace(" [Untitled]", "").Replace("*", "")), DateTime.Now)
                    RichEditControl.SaveDocument()
                    RichEditControl.Modified = False
                    AllowChange = True
                    AlreadySaved = True
                ElseIf Not AlreadySaved And Not IsSaveAs Then
                    'If adhoc or client file record letter not saved before, then save as and save the letter to the client file record
                    If Not FileSaveToClientRecord() Then Return Windows.Forms.DialogResult.Cancel ' If false then user has canceled save so return 
                Else
                    ' Clearing the current file name makes SaveDocumentAs ask for a location
                    ' instead of writing to the existing file.
                    RichEditControl.Options.DocumentSaveOptions.CurrentFileName = ""
                    If Not String.IsNullOrEmpty(RichEditControl.Options.DocumentSaveOptions.DefaultFileName) Then RichEditControl.Options.DocumentSaveOptions.DefaultFileName = Path.GetFileNameWithoutExtension(copy)
                    RichEditControl.SaveDocumentAs()
                End If

                ' A non-empty file name after saving means the save went through, so the caption,
                ' modified flag and saved flags are updated. An empty name means the dialog was
                ' cancelled.
                If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                    Me.Text = Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    RichEditControl.Modified = False
                    AllowChange = True
                    AlreadySaved = True
                Else
                    RichEditControl.Options.DocumentSaveOptions.CurrentFileName = copy    'if operation cancelled then restore the original file reference
                End If

                'reset IsSaveAs flag
                IsSaveAs = False
            End If

            ' A No answer also ends here, returning No without saving.
            Return result

        End If

        Return Windows.Forms.DialogResult.None

    End Function

    ''' <summary>
    ''' Inserts a layout field into the document at the selection when an entry in one of the field
    ''' lists is double-clicked; a click with no selected entry does nothing.
    ''' </summary>
    Private Sub lstInsertFieldsFromLayout_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstClient.DoubleClick,
        lstAppointment.DoubleClick, lstConsultation.DoubleClick, lstClientHistory.DoubleClick, lstReferrer.DoubleClick, lstTables.DoubleClick
        Dim listbox = DirectCast(sender, DevExpress.XtraEditors.ListBoxControl)
        If listbox.SelectedIndex > -1 Then
            Dim valueToInsert As String
            If sender.Equals(lstSnippets) Then
                valueToInsert = CType(DirectCast(listbox.SelectedItem, DataRowView)(2), String)
            Else
                ' The list box text is wrapped in parentheses, so an entry "Surname" is inserted
                ' as "(Surname)"; the late-bound access relies on sender being typed as Object.
                valueToInsert = "(" + sender.text + ")"
            End If
            ' Replacing the selection means any highlighted text is overwritten by the field; with
            ' no selection the field is inserted at the caret.
            Me.Document.Replace(Document.Selection, valueToInsert)
            Me.RichEditControl.Focus()
        End If
    End Sub

#Region "ITemplateEditor"

    ''' <summary>
    ''' The value lives in the application's shared MPS settings rather than on this form, so a
    ''' location set here is seen by anything else reading that setting.
    ''' </summary>
    Private Property TemplateLocation As String Implements ITemplateEditorTX.TemplateLocation
        Get
            Return My.MyApplication.MPS.TemplateLocation
        End Get
        Set(value As String)
            My.MyApplication.MPS.TemplateLocation = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the letter save options dialog, then writes the document to the chosen folder in the
    ''' chosen format. When saving to the client record, it also records the letter as sent. PDF
    ''' export closes the editor and opens the PDF in the main form. Other formats reload the saved
    ''' file into the editor.
    ''' </summary>
    Private Sub SaveDocumentToFile(Optional DocType As MPPresenter.ApplicationEnums.DocumentType = Nothing)

        'Ask user where to save
        Dim letterSaveOptions As New LetterSaveOptions(ClientGUID, DocType, IO.Path.GetFileNameWithoutExtension(RichEditControl.Options.DocumentSaveOptions.CurrentFileName))
        letterSaveOptions.StartPosition = FormStartPosition.CenterScreen
        letterSaveOptions.ShowDialog()

        'If user has chosen to save
        If letterSaveOptions.DialogResult = Windows.Forms.DialogResult.OK AndAlso Not letterSaveOptions.DocumentType = Nothing Then
            Dim filePath As String = ""
            Dim options As New DevExpress.XtraRichEdit.DocumentSaveOptions()

            'Build file path
            Select Case letterSaveOptions.SaveToClientRecord
                Case MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.EnmSave
                    ' Saving to the client record writes to the temp folder first, and
                    ' RecordLetterSent then receives that path.
                    filePath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, letterSaveOptions.SaveAsFileName)
                Case MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.EnmDesktop
                    filePath = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, letterSaveOptions.SaveAsFileName)
            End Select

            'Save file
            Select Case letterSaveOptions.DocumentType
                Case MPPresenter.ApplicationEnums.DocumentType.enmNone
                Case MPPresenter.ApplicationEnums.DocumentType.enmPDF
                    ' The extension check ignores case, so a name already ending in ".PDF" is not
                    ' given a second extension; "Letter" becomes "Letter.pdf".
                    If Not letterSaveOptions.SaveAsFileName.ToLower.EndsWith(".pdf") Then filePath = filePath & ".pdf"
                    RichEditControl.ExportToPdf(filePath)
                    If letterSaveOptions.SaveToClientRecord = MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.EnmSave Then RecordLetterSent(MPPresenter.ApplicationEnums.DocumentType.enmPDF, filePath)
                    MainForm.LoadPDF(filePath, ClientGUID)
                    ' SkipSave is set before Close so that the closing path can see it.
                    SkipSave = True
                    Me.Close()
                Case MPPresenter.ApplicationEnums.DocumentType.enmDOC
                    If Not letterSaveOptions.SaveAsFileName.ToLower.EndsWith(".doc") Then filePath = filePath & ".doc"
                    RichEditControl.SaveDocument(filePath, DevExpress.XtraRichEdit.DocumentFormat.Doc)
                    If letterSaveOptions.SaveToClientRecord = MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.EnmSave Then RecordLetterSent(MPPresenter.ApplicationEnums.DocumentType.enmDOC, filePath)
                    ' Reloading the saved file makes the editor work on the written copy, and the
                    ' caption shows its name.
                    RichEditControl.LoadDocument(filePath)
                    Text = System.IO.Path.GetFileName(filePath)
                Case MPPresenter.ApplicationEnums.DocumentType.enmDOCX
                    If Not letterSaveOptions.SaveAsFileName.ToLower.EndsWith(".docx") Then filePath = filePath & ".docx"
                    RichEditControl.SaveDocument(filePath, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                    If letterSaveOptions.SaveToClientRecord = MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.EnmSave Then RecordLetterSent(MPPresenter.ApplicationEnums.DocumentType.enmDOCX, filePath)
                    RichEditControl.LoadDocument(filePath)
                    Text = System.IO.Path.GetFileName(filePath)
                Case MPPresenter.ApplicationEnums.DocumentType.enmTXT
                    If Not letterSaveOptions.SaveAsFileName.ToLower.EndsWith(".txt") Then filePath = filePath & ".txt"
                    RichEditControl.SaveDocument(filePath, DevExpress.XtraRichEdit.DocumentFormat.PlainText)
                    If letterSaveOptions.SaveToClientRecord = MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.EnmSave Then RecordLetterSent(MPPresenter.ApplicationEnums.DocumentType.enmTXT, filePath)
                    RichEditControl.LoadDocument(filePath)
                    Text = System.IO.Path.GetFileName(filePath)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Starts merging and printing through PreparePrinting with no argument and False.
    ''' </summary>
    Private Sub btnMerge_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMerge.ItemClick

        PreparePrinting(Nothing, False)

    End Sub

    Private Sub btnEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmail.ItemClick
        SendEmail(False)
    End Sub

    Private Sub btnEmailAsAttachment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmailAsAttachment.ItemClick
        Call SendEmail(True)
    End Sub

    ''' <summary>
    ''' Collects recipients and options through the email details dialog, optionally writes the
    ''' document to a temp file as an attachment, then asks the presenter to send. The subject and
    ''' attachment path are stored in fields that the EmailSubject and FileAttachment properties
    ''' expose. A client must be selected first, because the email is saved against that client.
    ''' </summary>
    Private Sub SendEmail(SendDocoAsAttachment As Boolean)

        If ClientGUID = Nothing OrElse ClientGUID = Guid.Empty Then
            DevExpress.XtraEditors.XtraMessageBox.Show("An email can be to a Client OR any other Recipient, however," & vbNewLine & "a Client must be selected (email details will be saved against the selected Client Record)", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'check to see client has e-mail address
        Call presenter.ClientHasEMailAddress(ClientGUID)
        ' The client's addresses are joined with "; " to prefill the dialog; a Nothing result
        ' prefills an empty string.
        Dim clientEmailAddress As String() = presenter.GetClientEmail(ClientGUID)

        Dim NewEmail As New EmailDetails(_selectedTemplate, ClientGUID, If(clientEmailAddress Is Nothing, "", String.Join("; ", clientEmailAddress)), SendDocoAsAttachment, False, False, False, False, Nothing, "")
        NewEmail.StartPosition = FormStartPosition.CenterParent

        If NewEmail.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Me._eMailSubject = NewEmail.txtSubject.Text
            If NewEmail.AllowSendToClient Then
                'NOTE: This allows for sending to BOTH a client and the recipients listed.
                Dim recips As New Collections.Generic.List(Of String)
                ' When sending to the client is allowed, the client's addresses come first,
                ' followed by the recipients entered in the dialog.
                For i As Int32 = 0 To clientEmailAddress.Length - 1
                    recips.Add(clientEmailAddress(i))
                Next
                For i As Int32 = 0 To NewEmail.Recipients.Length - 1
                    recips.Add(NewEmail.Recipients(i))
                Next
                Me._recipients = recips.ToArray
            Else
                Me._recipients = NewEmail.Recipients
            End If

            Dim alsoSendToClient As Boolean = NewEmail.chkSendToClient.Checked

            Me._fileAttachment = ""
            Dim strEMailBody As String
            If SendDocoAsAttachment Then
                strEMailBody = NewEmail.MessageBody
                ' The attachment name comes from the subject with spaces replaced by underscores;
                ' a subject of "Follow up letter" with AttachmentType 0 gives
                ' "Follow_up_letter.pdf" in the temp folder.
                Me._fileAttachment = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, Me._eMailSubject.Replace(" ", "_"))
                ' AttachmentType 0 is PDF, 1 is DOC, 2 is RTF and 3 is DOCX; any other value falls
                ' back to DOC.
                Select Case NewEmail.AttachmentType
                    Case 0
                        Me._fileAttachment += ".pdf"
                        RichEditControl.ExportToPdf(Me._fileAttachment)
                    Case 1
                        Me._fileAttachment += ".doc"
                        RichEditControl.SaveDocument(Me._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.Doc)
                    Case 2
                        Me._fileAttachment += ".rtf"
                        RichEditControl.SaveDocument(Me._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                    Case 3
                        Me._fileAttachment += ".docx"
                        RichEditControl.SaveDocument(Me._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                    Case Else
                        Me._fileAttachment += ".doc"
                        RichEditControl.SaveDocument(Me._fileAttachment, DevExpress.XtraRichEdit.DocumentFormat.Doc)
                End Select
            Else
                ' Without an attachment, the body is the document's plain text, so formatting is
                ' not sent.
                strEMailBody = RichEditControl.Text
            End If

            ' Sending needs either the send-to-client check or at least one stored recipient;
            ' otherwise the user is told the message was cancelled.
            If alsoSendToClient OrElse Me._recipients.Length > 0 Then
                MainForm.ShowNewWaitDialog("Sending E-mail...")

                If NewEmail.WithMultipleAttachments Then
                    presenter.EMailWithMultipleAttachments(strEMailBody, NewEmail.AttachmentList, alsoSendToClient, My.MyApplication.MPS)
                Else
                    presenter.EMailDoco(strEMailBody, alsoSendToClient, My.MyApplication.MPS)
                End If

                MainForm.HideNewWaitDialog()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("No Recipients entered - Message Cancelled.",
                                                       "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Property FileAttachment As String Implements ITemplateEditorTX.FileAttachment
        Get
            Return _fileAttachment
        End Get
        Set(Value As String)
            _fileAttachment = Value
        End Set
    End Property

    Property SelectedTemplate As String Implements ITemplateEditorTX.SelectedTemplate
        Get
            Return _selectedTemplate
        End Get
        Set(value As String)
            _selectedTemplate = value
        End Set
    End Property

    Property ClientGUID As Guid Implements ITemplateEditorTX.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(value As Guid)
            _clientGUID = value
        End Set
    End Property

    Property EmailSubject As String Implements ITemplateEditorTX.EmailSubject
        Get
            Return _eMailSubject
        End Get
        Set(value As String)
            _eMailSubject = value
        End Set
    End Property

    ''' <summary>
    ''' Binds the template lookup so the first column is the key and the second the display text. An
    ''' empty table disables the dropdown and leaves any earlier data source in place. The change
    ''' handler also reads the file path from the third column, so tables need at least three
    ''' columns.
    ''' </summary>
    Property LetterTemplateList As DataTable Implements ITemplateEditorTX.LetterTemplateList
        Set(value As DataTable)

            With ddTemplates ' RepositoryItemLookUpEdit
                If value.Rows.Count = 0 Then
                    ddTemplatesContainer.Enabled = False
                Else
                    .DataSource = value
                    .ValueMember = value.Columns.Item(0).ColumnName
                    .DisplayMember = value.Columns.Item(1).ColumnName

                    .ShowHeader = False

                End If
            End With

        End Set
        Get
            ' Returns Nothing when the lookup's data source is not a DataTable.
            Return TryCast(ddTemplates.DataSource, DataTable)
        End Get

    End Property
#End Region

#Region "Client/Appointment Choosers"

    ''' <summary>
    ''' Loads the letter for the chosen template through MainForm.GetLetter and enables client
    ''' selection. A negative value resets the client and appointment choosers. Changes made in code
    ''' while FromSaveTemplate is raised are ignored.
    ''' </summary>
    Private Sub ddTemplatesContainer_EditValueChanged(sender As Object, e As EventArgs) Handles ddTemplatesContainer.EditValueChanged

        If ddTemplatesContainer.EditValue >= 0 Then
            If FromSaveTemplate Then
                Exit Sub
            End If
            ' The key is mapped back to a row index so the path can be read from the third column;
            ' only the file name without extension is passed on.
            Dim rowIndex As Int32 = ddTemplates.GetDataSourceRowIndex(ddTemplates.Columns(0), ddTemplatesContainer.EditValue)

            selectedTemplatePath = ddTemplates.GetDataSourceValue(ddTemplates.Columns(2), rowIndex)
            MainForm.GetLetter(Path.GetFileNameWithoutExtension(selectedTemplatePath), ClientGUID, False)
            ddClientsContainer.Enabled = True
            Me.Refresh()
        Else
            ResetClientAndAppointments()
        End If

    End Sub

    ''' <summary>
    ''' Disables both choosers before clearing them; their change handlers treat a cleared value as
    ''' an empty Guid and so do nothing.
    ''' </summary>
    Private Sub ResetClientAndAppointments()

        ddClientsContainer.Enabled = False
        ddAppointmentsContainer.Enabled = False

        ddClientsContainer.EditValue = Nothing
        ddAppointmentsContainer.EditValue = Nothing

    End Sub

    ''' <summary>
    ''' A cleared selection converts to Guid.Empty and is ignored, so the current client and
    ''' appointment list stay as they were.
    ''' </summary>
    Private Sub ddClientsContainer_EditValueChanged(sender As Object, e As EventArgs) Handles ddClientsContainer.EditValueChanged

        'Prepare clientappointments for the selected client
        If Not CType(ddClientsContainer.EditValue, Guid) = Guid.Empty Then
            _clientGUID = CType(ddClientsContainer.EditValue, Guid)
            ' The presenter answers by setting ClientAppointmentList, which rebinds and enables
            ' the appointment dropdown.
            presenter.GetClientAppointmentList(_clientGUID)
            Dim currentClient As Client = _session.FindObject(Of Client)(CriteriaOperator.Parse("ClientGUID = ?", ClientGUID))
            ' Merging is enabled by permission 6000 alone, or by access to both the client's
            ' history and consultation details; Or here evaluates both sides.
            btnMerge.Enabled = PermissionsManager.HasPermission(6000) Or
                (PermissionsManager.CanAccessClientHistoryDetails(currentClient) AndAlso PermissionsManager.CanAccessClientConsultationDetails(currentClient))
        End If

    End Sub

    Private Sub ddAppointmentsContainer_EditValueChanged(sender As Object, e As EventArgs) Handles ddAppointmentsContainer.EditValueChanged

        If Not CType(ddAppointmentsContainer.EditValue, Guid) = Guid.Empty Then
            _appointmentGUID = CType(ddAppointmentsContainer.EditValue, Guid)
        End If

    End Sub

    ''' <summary>
    ''' Binds appointments by start time for display and GUID as the value. A Nothing list is
    ''' ignored and leaves the previous binding. The dropdown is enabled only when the list has at
    ''' least one appointment.
    ''' </summary>
    Property ClientAppointmentList As XPDataView Implements ITemplateEditorTX.ClientAppointmentList
        Set(value As XPDataView)
            If value IsNot Nothing Then
                With ddAppointments
                    .DataSource = value
                    .DisplayMember = "AppointmentStartTime"
                    .ValueMember = "AppointmentGUID"
                    ddAppointmentsContainer.Enabled = (value.Count > 0)
                End With
            End If
        End Set
        Get
            Return TryCast(ddAppointments.DataSource, XPDataView)
        End Get
    End Property

#End Region

#Region "Toolbar"

    Private Sub barbtnitmCurrentUsername_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmCurrentUsername.ItemClick
        ' The user's name is inserted at the caret rather than replacing the selection, unlike the
        ' field lists.
        Me.Document.InsertText(Document.CaretPosition, My.MyApplication.CurrentUser.UserFirstLastName)
    End Sub

    Private Sub btnRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRefresh.ItemClick

        ' Asks the presenter to fetch the client list again.
        presenter.GetClientList()

    End Sub
#End Region

#Region "SetupLayoutFields"

    ''' <summary>
    ''' Stores the table and fills the appointment field list from it; the getter returns the stored
    ''' table, not the list contents.
    ''' </summary>
    Property AppointmentItems As DataTable Implements ITemplateEditorTX.AppointmentItems
        Set(value As DataTable)
            _appointmentItems = value
            LoadList(lstAppointment, value)

        End Set
        Get
            Return _appointmentItems
        End Get
    End Property

    Property ClientHistoryItems As DataTable Implements ITemplateEditorTX.ClientHistoryItems
        Set(value As DataTable)
            _clientHistoryItems = value
            LoadList(lstClientHistory, value)
            ' When the export flag is set, the fields are also written to a CSV on the desktop.
            ' Any existing file is deleted first, then each row becomes one line of its values
            ' joined by commas, with no header line.
            If My.Application._exportClientDetailsLayout Then
                Dim filepath As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\MPClientHistoryFields.csv"
                If System.IO.File.Exists(filepath) Then System.IO.File.Delete(filepath)
                Using writer As IO.StreamWriter = System.IO.File.CreateText(filepath)
                    For Each r As DataRow In value.Rows
                        writer.WriteLine(String.Join(",", r.ItemArray()))
                    Next
                End Using

            End If

        End Set
        Get
            Return _clientHistoryItems
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as ClientHistoryItems: store, fill the consultation list, and optionally export
    ''' to a desktop CSV with one comma-joined line per row.
    ''' </summary>
    Property ConsultationItems As DataTable Implements ITemplateEditorTX.ConsultationItems
        Set(value As DataTable)
            _consultationItems = value
            LoadList(lstConsultation, value)
            If My.Application._exportClientDetailsLayout Then
                Dim filepath As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\MPConsultationFields.csv"
                If System.IO.File.Exists(filepath) Then System.IO.File.Delete(filepath)
                Using writer As IO.StreamWriter = System.IO.File.CreateText(filepath)
                    For Each r As DataRow In value.Rows
                        writer.WriteLine(String.Join(",", r.ItemArray()))
                    Next
                End Using

            End If
        End Set
        Get
            Return _consultationItems
        End Get
    End Property


    ''' <summary>
    ''' Stores the table and fills the referrer field list; unlike the history and consultation
    ''' setters, nothing is exported.
    ''' </summary>
    Property ReferrerItems As DataTable Implements ITemplateEditorTX.ReferrerItems
        Set(value As DataTable)
            _referrerItems = value
            LoadList(lstReferrer, value)
        End Set
        Get
            Return _referrerItems
        End Get
    End Property

#End Region

End Class
End Namespace
