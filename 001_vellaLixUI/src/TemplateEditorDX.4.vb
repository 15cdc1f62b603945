' Continues the template editor form with the view properties the presenter fills with client
' data, the secure sending of the edited document, date placeholders, switching ribbon pages
' during header and footer editing, and the label workflow. Sending works through several steps in
' order: it finds the client's current referrer and practitioner, lets the user pick a recipient
' and exports the editor content as RTF and plain text. It then branches on the chosen secure
' messaging provider and saves the document only after a branch succeeds. For labels,
' frmLabelSetup holds the grid geometry in millimetres. DrawLabelFrames paints one page of frames
' into this editor, and StartMerging fills frames with the selected clients in a separate editor
' that opens as a print preview.
Imports DevExpress.Office.Utils.Units
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums

Namespace vellaLix.UI
Partial Public Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm
    Implements ITemplateEditorTX

    ''' <summary>
    ''' Only stores the table; unlike the item properties below, setting it refreshes no list.
    ''' </summary>
    Public Property ClientPhoneData As DataTable Implements ITemplateEditorTX.ClientPhoneData
        Get
            Return _clientPhoneData
        End Get
        Set(value As DataTable)
            _clientPhoneData = value
        End Set
    End Property

    ''' <summary>
    ''' List of Clients Addresses to be displayed on View
    ''' </summary>
    ''' <value>Datatable of Client Addresses</value>
    Public Property ClientAddressItems As DataTable Implements ITemplateEditorTX.ClientAddressItems
        Set(value As DataTable)
            _clientAddressItems = value
            ' Each of the three client item setters loads lstClient, so the list shows whichever
            ' table was set last, while all three tables stay stored in their fields.
            Me.LoadList(lstClient, value)
        End Set
        Get
            Return _clientAddressItems
        End Get
    End Property

    ''' <summary>
    ''' List of Clients Emails to be displayed on View
    ''' </summary>
    ''' <value>Datatable of Client Email</value>
    Public Property ClientEmailItems As DataTable Implements ITemplateEditorTX.ClientEmailItems
        Set(value As DataTable)
            _clientEmailItems = value
            Me.LoadList(lstClient, value)
        End Set
        Get
            Return _clientEmailItems
        End Get
    End Property

    ''' <summary>
    ''' List of Clients Phones to be displayed on View
    ''' </summary>
    ''' <value>Datatable of Client Phones</value>
    Public Property ClientPhoneItems As DataTable Implements ITemplateEditorTX.ClientPhoneItems
        Set(value As DataTable)
            _clientPhoneItems = value
            Me.LoadList(lstClient, value)
        End Set
        Get
            Return _clientPhoneItems
        End Get
    End Property

    ''' <summary>
    '''  Saves the selected file to the local or network location specified in settings and then calls HL7 library to send to VelviTia
    ''' </summary>
    Private Sub btnSendSecurely_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSendSecurely.ItemClick
        ' abort and senderDetails are filled ByRef by SendMsg_ClientPractitioner before they are
        ' read.
        Dim abort As Boolean
        Dim senderDetails As Users
        ' Guid.Empty means no client is selected, so the send stops before any lookup or export.
        If Guid.Empty.Equals(ClientGUID) Then
            XtraMessageBox.Show("Please select the Client from the Client list before sending.", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try

            'Prepare the informaiton to be sent
            Dim theClient As Client = GetClientDetails()
            Dim theReferrer As Referrers = Nothing
            Dim theReferralReference As String = Nothing

            ' Fills both locals ByRef: theReferrer stays Nothing when no current referral has a
            ' referrer, and theReferralReference stays "" when the client has no current referral.
            SendMessage_Referral(theReferrer, theReferralReference)

            ' Resolves the practitioner the message is sent on behalf of; when none is assigned
            ' the helper has already shown its error and sets abort.
            SendMsg_ClientPractitioner(theClient, senderDetails, abort)

            If abort Then
                Exit Sub
            End If

            Dim frmRS As SelectRecipient
            ' With a known referrer the recipient dialog is opened with that referrer's GUID,
            ' otherwise with no preselection.
            If IsNothing(theReferrer) Then
                frmRS = New SelectRecipient()
            Else
                frmRS = New SelectRecipient(theReferrer.ReferrerGUID)
            End If

            ' Any result other than OK ends the send before anything is exported.
            If Not frmRS.ShowDialog() = DialogResult.OK Then
                Exit Sub
            End If

            Dim theRecipient As Referrers = frmRS.Recipient
            ' A new GUID is made on each send and identifies this message in the provider calls.
            Dim messageGUID As String = Guid.NewGuid.ToString

            ' Reads the display text of the user's current location from the lookup editor on the
            ' open form named "MainForm"; if that lookup throws, the Catch below reports it.
            Dim userCurrentLocationName As String = CType(Application.OpenForms("MainForm"), MainForm).LocationLookupEdit.GetDisplayValueByKeyValue(My.MyApplication.MPS.UserCurrentLocation).ToString

            'Gets the RTF directly from the RichEditControl by saving to a file and then reading the file
            Dim tempFileMedia As String = My.Computer.FileSystem.GetTempFileName()
            Dim messageBodyRTF As String = ""
            Me.RichEditControl.SaveDocument(tempFileMedia, DevExpress.XtraRichEdit.DocumentFormat.Rtf)

            'Gets the plaintext directly from the RichEditControl by saving to a file and then reading the file
            Dim tempFilePlainText As String = My.Computer.FileSystem.GetTempFileName()
            Dim messageBodyPlainText As String = ""
            Me.RichEditControl.SaveDocument(tempFilePlainText, DevExpress.XtraRichEdit.DocumentFormat.PlainText)

            'Now read the rtf
            messageBodyRTF = My.Computer.FileSystem.ReadAllText(tempFileMedia, System.Text.Encoding.UTF8)
            'Now read the plaintext
            messageBodyPlainText = My.Computer.FileSystem.ReadAllText(tempFilePlainText, System.Text.Encoding.UTF8)

            ' The provider chosen in the recipient dialog selects the branch. Each failing branch
            ' shows its error and returns, and Case Else returns silently, so the success message
            ' and the save below run only after a branch finishes without Exit Sub.
            Select Case frmRS.SecureMessagingProvider

                Case SecureMessagingProvider.ReferralNet
                    ' This provider takes the ID, password and certificate thumbprint from
                    ' settings, and only the RTF body is passed.
                    Dim ReferralNetMessageResult As String = New MPHL7.HL7_ReferralNet().ProcessREFI12(
                                                         My.MyApplication.MPS.ReferralNetID,
                                                         My.MyApplication.MPS.ReferralNetPassword,
                                                         My.MyApplication.MPS.ReferralNetCertificateThumbprint,
                                                         theClient,
                                                         theRecipient,
                                                         senderDetails,
                                                         userCurrentLocationName,
                                                         "ReferralNet",
                                                         My.MyApplication.MPS.CountryCode.ToString(),
                                                         messageGUID,
                                                         messageBodyRTF)


                    ' The result of this call counts as a failure only when it starts with "ERR";
                    ' any other text is treated as success.
                    If ReferralNetMessageResult.StartsWith("ERR") Then
                        XtraMessageBox.Show($"Error preparing or sending message - details:{vbCrLf}{ReferralNetMessageResult}", "ReferralNet - send error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                Case SecureMessagingProvider.ArgusAch
                    Dim hl7arg As New MPHL7.HL7_ArgusWeb
                    ' The attachment is named from the client's display name with spaces replaced
                    ' by underscores, followed by today's date as yyyyMMdd; for example, a client
                    ' "A B" gives A_B_ followed by the eight-digit date and .rtf in the temp
                    ' folder.
                    Dim attachmentPath As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, $"{Replace(ddClients.GetDataSourceValue("ClientFirstLastName", ddClients.GetDataSourceRowIndex("ClientGUID", ClientGUID)).ToString(), " ", "_")}_{String.Format("{0:yyyyMMdd}", Date.Today())}.rtf")
                    RichEditControl.SaveDocument(attachmentPath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)

                    Dim errorDetails As String = ""
                    ' The service endpoint is built from the hostname and port settings.
                    Dim argconnectionURL As String = $"http://{My.MyApplication.MPS.ArgusServerHostname}:{My.MyApplication.MPS.ArgusServerPort}/ArgusWebServiceAPI/ArgusWebServiceAPI_V2"

                    ' Init fills errorDetails ByRef when it fails, and that text is shown together
                    ' with the URL that was tried.
                    If Not hl7arg.Init(My.MyApplication.MPS.ArgusClientUsername, My.MyApplication.MPS.ArgusClientPassword, argconnectionURL, errorDetails) Then
                        XtraMessageBox.Show($"Error connecting to Argus Database{vbNewLine}URL:{argconnectionURL}{vbNewLine}{errorDetails}", "Bp Allied - Argus Connection", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    Dim clientTitle As String
                    Dim dateOfBirth As String

                    'theClient may not have a Title
                    If Not IsDBNull(theClient.ClientTitleGUID) Then
                        clientTitle = presenter.GetTitle(theClient.ClientTitleGUID)
                    End If

                    If Not IsDBNull(theClient.DateOfBirth) Then
                        dateOfBirth = String.Format("{0:dd/MM/yyyy}", theClient.DateOfBirth)
                    End If
                    ' The value is "N/A" when the current referral has neither an order number nor
                    ' an EAP number, and "" when there is no current referral.
                    Dim referralNo As String = theReferralReference

                    'Build up the message
                    Dim hl7resp As String = hl7arg.SendWrappedMessage(senderDetails.UserFirstLastName, senderDetails.UserArgusEmailAddress, $"{theClient.ClientLastFirstName} - {Today.ToShortDateString}", theClient, referralNo, "Correspondence", Format(Today, "dd/MM/yyyy"), theRecipient.ArgusEmailAddress, theRecipient.ReferrerFullName, attachmentPath)

                    ' Only the exact string "OK" counts as success here.
                    If hl7resp <> "OK" Then
                        XtraMessageBox.Show($"Error preparing or sending message - details:{vbCrLf}{hl7resp}", "Argus - send error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                         'Send to VelviTia
                Case SecureMessagingProvider.VelviTia
                    Dim hl7mo As New MPHL7.HL7_VelviTia
                    Dim velviTiaDropFolder As String = My.MyApplication.MPS.VelviTiaDropFolder

                    ' The drop folder must be set and must exist; either failure shows a warning
                    ' and returns before the wait dialog opens.
                    If String.IsNullOrEmpty(velviTiaDropFolder) Then
                        XtraMessageBox.Show($"Please set the VelviTia file save location in Options > Secure Messaging", "VelviTia file drop location not set", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Else
                        If Not My.Computer.FileSystem.DirectoryExists(velviTiaDropFolder) Then
                            XtraMessageBox.Show($"Cannot find the VelviTia file save location.{vbNewLine}Please check that the location {velviTiaDropFolder} {vbNewLine}set in Options > Secure Messaging is correct and accessible.", "VelviTia file drop location not found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    End If

                    MainForm.ShowNewWaitDialog("Creating and sending message...")

                    ' This branch fetches the client details again and passes both the RTF and
                    ' plain-text bodies along with the drop folder.
                    Dim hl7resp As String = hl7mo.ProcessREFI12(GetClientDetails(),
                                                              theRecipient,
                                                                 senderDetails,
                                                              userCurrentLocationName,
                                                              "VelviTia",
                                                              My.MyApplication.MPS.CountryCode.ToString(),
                                                              messageGUID,
                                                              messageBodyRTF,
                                                              messageBodyPlainText,
                                                              velviTiaDropFolder)


                    MainForm.HideNewWaitDialog()

                    If hl7resp <> "OK" Then
                        XtraMessageBox.Show($"Error preparing or sending message - details:{vbCrLf}{hl7resp}", "VelviTia - send error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Case Else
                    Exit Sub
            End Select

            XtraMessageBox.Show("Document passed to Secure Messaging service successfully", "Document Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Saving happens only after the success message, so a failed or cancelled send leaves
            ' the document unsaved.
            Me.SaveDocumentToFile(DocumentType.Unknown)

        Catch ex As Exception
            ' Any exception from the lookups, exports or provider calls lands here and ends the
            ' send with its message.
            XtraMessageBox.Show($"Error passing message to Secure Messaging service{vbCrLf}{vbCrLf}Error: {ex.Message}", "Save for Secure delivery", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the client's referrals ordered by referral date, oldest first, and uses the first one
    ''' flagged as current. If two referrals are current, the earlier one wins. Both outputs are
    ''' ByRef, and the referrer is left Nothing unless that referral has one.
    ''' </summary>
    Private Sub SendMessage_Referral(ByRef lReferrerDetails As Referrers, ByRef referralReferenceNo As String)
        lReferrerDetails = Nothing

        Dim uw As New UnitOfWork(XpoDefault.DataLayer)
        Dim cReferrals As New XPCollection(Of Referral)(uw, Referral.Fields.Client = ClientGUID, New SortProperty(Referral.Fields.ReferralDate, DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Reset first so the caller gets "" when the client has no current referral.
        referralReferenceNo = ""

        If cReferrals.Count > 0 Then
            For Each refItem As Referral In cReferrals
                'This retrieves the current referrer only
                If refItem.IsCurrentReferral Then

                    ' Order number first, then EAP referral number, then "N/A". For example, an
                    ' empty order number with an EAP number present yields the EAP number.
                    If Not IsDBNull(refItem.ReferralOrderNo) Then
                        referralReferenceNo = refItem.ReferralOrderNo
                    End If

                    If String.IsNullOrEmpty(referralReferenceNo) _
                AndAlso Not IsDBNull(refItem.EAPReferralNumber) Then
                        referralReferenceNo = refItem.EAPReferralNumber
                    End If

                    If String.IsNullOrEmpty(referralReferenceNo) Then
                        referralReferenceNo = "N/A"
                    End If


                    ' Whether or not a referrer is found, processing stops at the first current
                    ' referral, so later current referrals are never examined.
                    If Not IsDBNull(refItem.Referrers) Then
                        lReferrerDetails = refItem.Referrers
                        Exit Sub
                    End If
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' retVal True tells the caller to stop; it stays False when a practitioner is found, and that
    ''' practitioner is returned through lSendingOnBehalfOf.
    ''' </summary>
    Private Sub SendMsg_ClientPractitioner(client As Client, ByRef lSendingOnBehalfOf As Users, ByRef retVal As Boolean)
        retVal = False
        lSendingOnBehalfOf = presenter.GetClientPractitioner(client.ClientGUID)

        If IsNothing(lSendingOnBehalfOf) Then
            XtraMessageBox.Show("Cannot continue. No Practitioner selected or assigned in Client Details " & vbCrLf & " Unable to ascertain who to send this message on behalf of", "No Practitioner Assigned", MessageBoxButtons.OK, MessageBoxIcon.Error)
            retVal = True
            Exit Sub
        End If

    End Sub

    Private Function GetClientDetails() As Client
        ' Used both for the message content and, in one provider branch, called again at send
        ' time.
        Return presenter.GetClientDetails(ClientGUID)
    End Function

    Public Property Recipients As String() Implements ITemplateEditorTX.Recipients
        Get
            Return _recipients
        End Get
        Set(value As String())
            _recipients = value
        End Set
    End Property

    ''' <summary>
    ''' Inserts Date/DateTime Stamp
    ''' </summary>
    Private Sub btnInsertDateTime1_ListItemClick(sender As Object, e As ListItemClickEventArgs) Handles btnInsertDateTime1.ListItemClick
        Dim docVarName As String = ""
        Dim docVarValue As String = ""
        ' The clicked item's caption is lowercased so the Select Case matches regardless of
        ' caption case.
        Dim caption As String = btnInsertDateTime1.ItemLinks(e.Index).Caption.ToLower()
        Select Case caption
            Case "long date"
                ' Inserts the bracketed placeholder at the caret and records a document variable
                ' of the same name whose value is the placeholder text.
                docVarValue = "(TodaysDate)"
                docVarName = "TodaysDate"
                Document.InsertText(Document.CaretPosition, docVarValue)
            Case "short date"
                docVarValue = "(TodaysShortDate)"
                docVarName = "TodaysShortDate"
                Document.InsertText(Document.CaretPosition, docVarValue)
            Case Else
        End Select

        Me.RichEditControl.Document.Variables.Add(docVarName, docVarValue)

    End Sub

    ''' <summary>
    ''' List of Clients Tables to be displayed on View
    ''' </summary>
    ''' <value>Datatable of Client Tables</value>
    Public Property ClientTables As DataTable Implements ITemplateEditorTX.ClientTables
        Set(value As DataTable)
            ' There is no backing field; the getter reads the list's DataSource back and returns
            ' Nothing when that source is not a DataTable.
            Me.LoadList(lstTables, value)
        End Set
        Get
            Return TryCast(Me.lstTables.DataSource, DataTable)
        End Get
    End Property

    Private Sub RichEditControl_KeyDown(sender As Object, e As KeyEventArgs) Handles RichEditControl.KeyDown
        ' Label templates swallow every key so their frames can't be typed into; otherwise F7 with
        ' no modifier keys runs the spell check.
        If IsLabelTemplate Then
            e.SuppressKeyPress = True
            e.Handled = True
        Else
            If e.KeyCode = Keys.F7 AndAlso e.Modifiers = Keys.None Then
                Me.CheckSpelling()
            End If
        End If

    End Sub

    Private Sub ddTemplatesContainer_ShowingEditor(sender As Object, e As DevExpress.XtraBars.ItemCancelEventArgs) Handles ddTemplatesContainer.ShowingEditor
        'refresh letters menu
        presenter.GetLetterTemplateList()
    End Sub

    Private Sub barbtnitmManageTemplates_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmManageTemplates.ItemClick
        Dim frmMT As Form = New ManageTemplates()
        frmMT.ShowDialog()
        ' The list is refreshed only when the manager dialog closes with OK.
        If frmMT.DialogResult = DialogResult.OK Then
            presenter.GetLetterTemplateList()
        End If
    End Sub

    Private Sub RichEditControl_StartHeaderFooterEditing(sender As Object, e As HeaderFooterEditingEventArgs) Handles RichEditControl.StartHeaderFooterEditing
        ' Shows the merged Header & Footer Tools category on the main ribbon and switches to its
        ' Design page while header or footer editing is active.
        MainForm.MainFormRibbonControl().MergedCategories.GetCategoryByText("Header & Footer Tools").Visible = True
        MainForm.MainFormRibbonControl().SelectedPage = MainForm.MainFormRibbonControl().TotalPageCategory.GetPageByText("Design")
        MainForm.MainFormRibbonControl().ShowCategoryInCaption = True

    End Sub

    Private Sub RichEditControl_FinishHeaderFooterEditing(sender As Object, e As HeaderFooterEditingEventArgs) Handles RichEditControl.FinishHeaderFooterEditing
        MainForm.MainFormRibbonControl().MergedCategories.GetCategoryByText("Header & Footer Tools").Visible = False
        ' After hiding the category, it moves to the Edit page only if Design is still selected,
        ' so any other page the user chose stays selected.
        If MainForm.MainFormRibbonControl().SelectedPage.Equals(MainForm.MainFormRibbonControl.TotalPageCategory.GetPageByText("Design")) Then
            MainForm.MainFormRibbonControl().SelectedPage = MainForm.MainFormRibbonControl.TotalPageCategory.GetPageByText("Edit")
        End If
    End Sub

    Public Property LabelClients As XPCollection(Of Address)
        Get
            Return _labelClients
        End Get
        Set(value As XPCollection(Of Address))
            _labelClients = value
        End Set
    End Property

    Private Sub SetupLabelDetails()
        ' The setup dialog receives the first section's page size in the document's current unit,
        ' truncated to integers.
        frmLabelSetup.PageHeight = CInt(Document.Sections(0).Page.Height)
        frmLabelSetup.PageWidth = CInt(Document.Sections(0).Page.Width)
        ' Existing label text is handed to the dialog only when some text has already been set.
        If theLabelText <> "" Then
            frmLabelSetup.LabelText = theLabelText
        End If
        frmLabelSetup.ShowDialog()
        ' On OK the frames are redrawn from the new settings, the template is saved with the
        ' second argument set by DoSave, and an asterisk is added to the caption.
        If frmLabelSetup.DialogResult = DialogResult.OK Then
            DrawLabelFrames()
            If frmLabelSetup.DoSave Then
                Me.SaveLabelTemplate(False, False)
            Else
                Me.SaveLabelTemplate(False, True)
            End If
            Me.Text = $"{Me.Text}*"
        End If

    End Sub

    Private Sub CreateNewLableTemplateDocument()
        ' Shows a grey note in the editor, then opens the setup wizard straight away.
        Me.RichEditControl.HtmlText = "<p color='888888'><b>NOTE:</b> This label template is empty. On the Letters ribbon, click on the Labels page and select the Label Wizard to setup this template.</p>"
        Me.SetupLabelDetails()
    End Sub

    Private Sub InitializeLabelTemplateDocument()
        ' Loads the "Blank" letter for the current client, disables the side panels, and selects
        ' the ribbon page that has the label page's name.
        MainForm.GetLetter("Blank", ClientGUID, True)
        Me.PanelsEnabled(False)
        Me.HideNonLabelPages(False)
        Me.mainRibbon.SelectedPage = Me.mainRibbon.TotalPageCategory.GetPageByText(pgeLabel.Name)


    End Sub

    Private Sub bbiNewLabelTemplate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiNewLabelTemplate.ItemClick
        Me.InitializeLabelTemplateDocument()

    End Sub

    Private Sub ShowSelectionList(sender As Object, e As ItemClickEventArgs) Handles bbiListSelection.ItemClick
        ' Both client lists are refreshed before the dialog opens; the selection is taken only on
        ' OK.
        frmInsertLabelClientList.RefreshList(0)
        frmInsertLabelClientList.RefreshList(1)
        frmInsertLabelClientList.ShowDialog()
        If frmInsertLabelClientList.DialogResult = DialogResult.OK Then
            Me.SelectedClients = frmInsertLabelClientList.SelectedClients
        End If
    End Sub

    Private Function IsTemplateLoaded() As Boolean
        Return TemplateLoaded
    End Function

    Private Sub StartMerging()
        If Not Me.IsTemplateLoaded Then
            XtraMessageBox.Show("Please create or setup a label template before you proceed.", "Label Settings Missing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Only a missing selection is caught here; an empty selection is rejected inside
        ' MergeDataToLabelFrames.
        If Me.SelectedClients Is Nothing Then
            XtraMessageBox.Show("Please select Clients before starting the merge process.", "Client Selection Required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.MergeDataToLabelFrames(Nothing, False)
        TemplateLoaded = True

    End Sub

    Private Sub bbiStartMerge_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiStartMerge.ItemClick
        Me.StartMerging()

    End Sub

    Public Sub DrawLabelFrames()
        ' Marks that no merge is in progress and stores the dialog's label text before the frames
        ' are drawn into this editor.
        labelMergingStarted = False
        theLabelText = frmLabelSetup.LabelText
        Me.MergeDataToLabelFrames(Me.RichEditControl, True)
        TemplateLoaded = True
    End Sub

    ''' <summary>
    ''' Draws a page of empty label frames into TargetEditor, or builds a new editor with one frame
    ''' per selected client. Frames are laid out in the row and column grid from frmLabelSetup, and
    ''' TargetEditor is ignored in merge mode.
    ''' </summary>
    Private Sub MergeDataToLabelFrames(TargetEditor As DevExpress.XtraRichEdit.RichEditControl, DrawLabelFramesOnly As Boolean)

        labelMergingStarted = Not DrawLabelFramesOnly

        Dim intRowCounter As Integer
        Dim intColCounter As Integer
        Dim intTop As Integer
        Dim intLeft As Integer
        Dim intSectionNo As Integer
        Dim intCounter As Integer
        Dim intLabelNo As Integer
        Dim intNoItemsTotal As Integer
        Dim h As Integer

        Dim dest As DevExpress.XtraRichEdit.RichEditControl

        ' Merge mode needs at least one selected client and a grid of at least one row and one
        ' column, then asks where on the first sheet to start; cancelling that dialog ends the
        ' merge.
        If Not DrawLabelFramesOnly Then
            intNoItemsTotal = Me.SelectedClients.Count
            If intNoItemsTotal <= 0 Then
                XtraMessageBox.Show("Please select Clients before starting the merge process.", "Client Selection Required", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If frmLabelSetup.NoOfRows <= 0 OrElse frmLabelSetup.NoOfColumns <= 0 Then
                XtraMessageBox.Show($"Unable to recognize template details.", "Invalid Template", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            frmLabelInitialize.NoOfRows = frmLabelSetup.NoOfRows
            frmLabelInitialize.NoOfColumns = frmLabelSetup.NoOfColumns
            frmLabelInitialize.ShowDialog()

            If frmLabelInitialize.DialogResult <> DialogResult.OK Then
                Exit Sub
            End If

            firstRow = frmLabelInitialize.RowStart
            firstCol = frmLabelInitialize.ColumnStart

            MainForm.ShowNewWaitDialog("Merging data to template...")

        Else 'label template
            ' Frames mode draws exactly one full page, starting at row 1, column 1.
            intNoItemsTotal = CInt(frmLabelSetup.NoOfRows * frmLabelSetup.NoOfColumns)
            firstRow = 1
            firstCol = 1
        End If

        ' Merging builds into a new editor so the template in this editor stays as it is.
        If Not DrawLabelFramesOnly Then
            dest = New DevExpress.XtraRichEdit.RichEditControl
        Else
            dest = TargetEditor
        End If

        dest.BeginUpdate()

        ' Both units are set to document units so the millimetre conversions below match the units
        ' used for shape sizes and offsets.
        dest.Unit = DevExpress.Office.DocumentUnit.Document
        dest.Document.Unit = DevExpress.Office.DocumentUnit.Document

        dest.ResetText()

        ' Merged output keeps the user's paper size and orientation, while the template drawing
        ' uses A4 portrait.
        Dim userPageKind As Printing.PaperKind = Me.RichEditControl.Document.Sections(0).Page.PaperKind
        Dim userPageLandscape As Boolean = Me.RichEditControl.Document.Sections(0).Page.Landscape

        If Not DrawLabelFramesOnly Then
            dest.Document.Sections(0).Page.Landscape = userPageLandscape
            dest.Document.Sections(0).Page.PaperKind = userPageKind
        Else
            dest.Document.Sections(0).Page.Landscape = False
            dest.Document.Sections(0).Page.PaperKind = Printing.PaperKind.A4
        End If

        ' Zero margins make every label offset measured from the page edge; the label setup's page
        ' margins supply the real inset.
        dest.Document.Sections(0).Margins.Left = 0
        dest.Document.Sections(0).Margins.Top = 0
        dest.Document.Sections(0).Margins.Right = 0
        dest.Document.Sections(0).Margins.Bottom = 0

        If Not DrawLabelFramesOnly Then
            ' Counts the label slots skipped before the chosen start. For example, with 3 columns
            ' and a start at row 2, column 2, the result is (2-1)*3+2-1 = 4 skipped slots.
            intSectionNo = (firstRow - 1) * frmLabelSetup.NoOfColumns + firstCol - 1
        Else
            intSectionNo = 0
        End If

        Dim intNoPages As Integer = 0

        If Not DrawLabelFramesOnly Then

            ' Pages are the filled slots (clients plus skipped) divided by slots per page, rounded
            ' up. CInt rounds to nearest, so a page is added when the rounded count is too small.
            ' For example, 11 slots on a 3x3 grid gives 11/9 = 1.22, which rounds to 1, and since
            ' 11 > 9 the result becomes 2.
            intNoPages = CInt((intNoItemsTotal + intSectionNo) / (frmLabelSetup.NoOfRows * frmLabelSetup.NoOfColumns))
            If CInt(intNoItemsTotal + intSectionNo > intNoPages * frmLabelSetup.NoOfRows * frmLabelSetup.NoOfColumns) Then
                intNoPages += 1
            End If

        Else
            intNoPages = 1

        End If

        ' h counts the current page, starting at 1.
        h = 1
        intRowCounter = 1
        intColCounter = 1

        Dim cPos As DocumentPosition = dest.Document.CaretPosition
        Dim doc As SubDocument = cPos.BeginUpdateDocument()

        ' Appends an empty paragraph; the position just before its paragraph mark anchors every
        ' text box on the current page.
        Dim newPara As Paragraph = doc.Paragraphs.Insert(doc.Range.End)
        Dim sdFirstCharInsert As DocumentPosition = doc.CreatePosition(newPara.Range.End.ToInt - 1)
        cPos.EndUpdateDocument(doc)

        Dim tb As Shape

        ' The loop also walks the skipped slots, where intLabelNo is zero or less, so positions
        ' advance but no frame is drawn for them.
        For intCounter = 1 To intNoItemsTotal + intSectionNo
            intLabelNo = intCounter - intSectionNo
            If Not DrawLabelFramesOnly Then
                MainForm.ShowNewWaitDialog($"Merging data to template... ({intCounter}/{intNoItemsTotal + intSectionNo})")
            End If

            ' Column comes from the counter modulo the column count, with 0 mapped to the last
            ' column. With 3 columns, counters 1, 2, 3 and 4 give columns 1, 2, 3 and 1.
            intColCounter = intCounter Mod frmLabelSetup.NoOfColumns
            If intColCounter = 0 Then intColCounter = frmLabelSetup.NoOfColumns

            ' Left is the page margin plus (column - 1) times the label width plus the horizontal
            ' gap, converted from millimetres. For example, a 10 mm margin, 60 mm width and 5 mm
            ' gap put column 3 at 10 + 2*65 = 140 mm.
            intLeft = CInt(MillimetersToDocumentsF(CSng(frmLabelSetup.PageMarginLeft)) + (intColCounter - 1) * (MillimetersToDocumentsF(CSng(frmLabelSetup.LabelWidth)) + MillimetersToDocumentsF(CSng(frmLabelSetup.SpaceHorizontal))))
            intTop = CInt((MillimetersToDocumentsF(CSng(frmLabelSetup.PageMarginTop)) + (intRowCounter - 1) * (MillimetersToDocumentsF(CSng(frmLabelSetup.LabelHeight)) + MillimetersToDocumentsF(CSng(frmLabelSetup.SpaceVertical)))))

            If intLabelNo > 0 Then

                tb = doc.Shapes.InsertTextBox(sdFirstCharInsert)

                ' Frame text is set to Arial 10 black, and measureFont is built from the same name
                ' and size.
                cp = tb.TextBox.Document.BeginUpdateCharacters(tb.TextBox.Document.Range)
                cp.FontName = "Arial"
                cp.FontSize = 10
                cp.ForeColor = Color.Black
                measureFont = New Font(cp.FontName, cp.FontSize.Value)
                tb.TextBox.Document.EndUpdateCharacters(cp)

                ' The Show Borders option decides whether frames print with a grey line or an
                ' invisible one.
                If Not bciShowTheBorders.Checked Then
                    tb.Line.Color = Color.Transparent
                    tb.Line.Thickness = 0
                Else
                    tb.Line.Color = Color.Gray
                    tb.Line.Thickness = 1

                End If

                ' Each frame is sized to one label and placed at the computed offset from the page
                ' edge.
                tb.Size = New Drawing.SizeF(MillimetersToDocumentsF(CSng(frmLabelSetup.LabelWidth)), MillimetersToDocumentsF(CSng(frmLabelSetup.LabelHeight)))
                tb.Offset = New Drawing.PointF(intLeft, intTop)

                If Not DrawLabelFramesOnly Then
                    ' The first drawn slot takes the first selected client, because intLabelNo
                    ' starts at 1 after the skipped slots.
                    Me.MergeToFrame(tb, Me.SelectedClients(intLabelNo - 1))
                Else
                    ' In frames mode each frame shows the template's label text, appended as RTF.
                    tb.TextBox.Document.AppendRtfText($"{Me.theLabelText}")

                End If

            End If


            ' After the last row and column of a page, the page counter advances and the row
            ' resets. A page break and a new anchor paragraph are added only while pages remain,
            ' so no empty page is added at the end; otherwise the row advances after its last
            ' column.
            If intRowCounter = frmLabelSetup.NoOfRows And intColCounter = frmLabelSetup.NoOfColumns Then
                h += 1
                intRowCounter = 1
                If h <= intNoPages Then
                    InsertPageBreak(dest)
                    newPara = doc.Paragraphs.Insert(doc.Range.End)
                    sdFirstCharInsert = doc.CreatePosition(newPara.Range.End.ToInt - 1)
                End If
            Else
                If intColCounter = frmLabelSetup.NoOfColumns Then
                    intRowCounter += 1
                End If
            End If

        Next

        If Not DrawLabelFramesOnly Then
            ' The paper settings are applied again after all frames are inserted.
            dest.Document.Sections(0).Page.PaperKind = userPageKind
            dest.Document.Sections(0).Page.Landscape = userPageLandscape
        End If

        ' Matches the BeginUpdate above. Only merge output opens in print preview, and the wait
        ' dialog is hidden in both modes.
        dest.EndUpdate()
        If Not DrawLabelFramesOnly Then
            dest.ShowPrintPreview()
        End If
        MainForm.HideNewWaitDialog()

    End Sub

    ''' <summary>
    ''' Runs the editor's page break command on the given editor at its current caret position.
    ''' </summary>
    Private Sub InsertPageBreak(targetEditor As DevExpress.XtraRichEdit.RichEditControl)
        ' Create a Page Break command.
        Dim cmd As New DevExpress.XtraRichEdit.Commands.InsertPageBreakCommand(targetEditor)
        ' Execute the command.
        cmd.Execute()
    End Sub

End Class
End Namespace
