' Runs the label-template and editing side of the template editor: the ribbon buttons save
' templates, launch the label wizard and switch pages, the right-click menu offers snippets, list
' items can be dragged in as bracketed field text, and the title bar tracks unsaved changes. A
' label layout lives in document variables: "LabelDimensions" holds ten pipe-separated numbers,
' and "LabelText", "TemplateName" and "Filename" sit alongside it. LoadLabelTemplateDetails reads
' these back into the shared frmLabelSetup form, and SaveLabelTemplate writes them in the same
' order. IsLabelTemplate is the test used throughout. The drag path runs in order: MouseDown
' records the point p and sets customDragDropTarget, MouseMove starts the drag, DragOver moves the
' caret, and DragDrop inserts the text and clears the flag.
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports System.Drawing.Image
Imports vellaLix.lib
Imports vellaLix.Repositories
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Office.Utils
Imports DevExpress.XtraScheduler
Imports System.IO
Imports System.Text

Namespace vellaLix.UI
    Partial Public Class TemplateEditorDX
        Inherits DevExpress.XtraEditors.XtraForm
        Implements ITemplateEditorTX

        ''' <summary>
        ''' Declared WithEvents so that mainRibbon_SelectedPageChanged can attach to it through a
        ''' Handles clause.
        ''' </summary>
        Private WithEvents mainRibbon As DevExpress.XtraBars.Ribbon.RibbonControl

#Region " Properties "


        ''' <summary>
        ''' A document counts as a label template only when it has a "LabelDimensions" variable. The
        ''' getter has a side effect: it also pushes the result to newMouseHandler when one exists,
        ''' so even a document with no variables sets that handler's flag to False.
        ''' </summary>
        Public ReadOnly Property IsLabelTemplate() As Boolean
            Get
                If Document Is Nothing Then Return False
                If Document.Variables.Count <= 0 Then
                    If newMouseHandler IsNot Nothing Then newMouseHandler.IsLabelTemplate = False
                    Return False
                End If
                If newMouseHandler IsNot Nothing Then newMouseHandler.IsLabelTemplate = (Document.Variables("LabelDimensions") IsNot Nothing)
                Return (Document.Variables("LabelDimensions") IsNot Nothing)
            End Get
        End Property

        Property UserID As Integer Implements ITemplateEditorTX.UserID

#End Region

#Region " Events "

        ''' <summary>
        ''' Calls the one-argument chain with WillPrompt4Name True, so the user is asked for a name
        ''' and both the label variables and the file are saved.
        ''' </summary>
        Private Sub bbiSaveAsTemplate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiSaveAsTemplate.ItemClick
            SaveLabelTemplate()
        End Sub

        ''' <summary>
        ''' Saves the current document as an ordinary .docx in the template folder without writing
        ''' any label variables. A cancelled InputBox returns an empty string, so it exits silently.
        ''' Names over 20 characters are refused, so a 21-character name shows the warning and
        ''' nothing is saved.
        ''' </summary>
        Private Sub barbtnitmSaveAsTemplate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmSaveAsTemplate.ItemClick
            Dim strfileName As String = String.Empty
            strfileName = InputBox("Please give your Template a descriptive name (20 char or less)", "Template Name")
            If strfileName.Length = 0 Then Exit Sub
            If strfileName.Length > 20 Then
                XtraMessageBox.Show("Template name too long. Please keep it to less than 20 Characters")
                Exit Sub
            End If
            Try
                ' The file path is the template folder plus name and ".docx", so "Recall" becomes
                ' TemplateLocation\Recall.docx. After saving, the presenter's template list is
                ' refreshed and the saved file is reloaded by that same name.
                RichEditControl.SaveDocument(Path.Combine(My.MyApplication.MPS.TemplateLocation, String.Format("{0}.docx", strfileName)), DocumentFormat.OpenXml)
                AlreadySaved = True
                presenter.GetLetterTemplateList()
                LoadTemplate(strfileName, False, False)
            Catch ex As Exception
                XtraMessageBox.Show("Error saving file - Windows returned the following message:" & vbCrLf & ex.Message, _
                                    "Error saving Document", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Seeds the shared frmLabelSetup with the first section's page size and any earlier label
        ''' text, then shows the wizard. On OK the order is: keep the label text and chosen clients,
        ''' write only the document variables (no file save), draw the frames, then merge addresses
        ''' into them.
        ''' </summary>
        Private Sub bbiLabelWizard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiLabelWizard.ItemClick
            Dim labelForm As New LabelWizard
            ' CInt rounds the page dimensions, which are in document units, to whole numbers.
            frmLabelSetup.PageHeight = CInt(Document.Sections(0).Page.Height)
            frmLabelSetup.PageWidth = CInt(Document.Sections(0).Page.Width)
            If theLabelText <> "" Then frmLabelSetup.LabelText = theLabelText
            labelForm.LabelSetupForm = frmLabelSetup
            labelForm.ShowDialog()
            If labelForm.DialogResult = DialogResult.OK Then
                theLabelText = frmLabelSetup.LabelText
                SelectedClients = labelForm.SelectedClients
                SaveLabelTemplate(False, True)
                DrawLabelFrames()
                StartMerging()
            End If
        End Sub

#Region "Template Menu Events"

        ''' <summary>
        ''' The selection is copied as RTF. An empty selection gives nothing to store, so it exits.
        ''' After the dialog returns OK, the presenter stores the snippet and the side list is
        ''' rebuilt from _snippetItems.
        ''' </summary>
        Private Sub AddToSnippets(sender As System.Object, e As System.EventArgs)
            Dim theSnippetText As String
            theSnippetText = RichEditControl.Document.GetRtfText(RichEditControl.Document.Selection)
            If String.IsNullOrEmpty(theSnippetText) Then Exit Sub
            Dim frmSnippet As New AddSnippet(theSnippetText, SnippetItems)
            frmSnippet.StartPosition = FormStartPosition.CenterParent
            frmSnippet.ShowDialog()
            If frmSnippet.DialogResult = Windows.Forms.DialogResult.OK Then
                presenter.AddSnippet(frmSnippet.SnippetDescription, frmSnippet.SnippetCategoryGuid, frmSnippet.SnippetText, frmSnippet.SnippetRichText)
                LoadSnippetList(lstSnippets, _snippetItems)
            End If
        End Sub

        Private Sub EditTemplate(sender As System.Object, e As System.EventArgs)
            SetupLabelDetails()
        End Sub

        ''' <summary>
        ''' For a label template that has a setup form, the whole default menu is cleared and
        ''' replaced by a single "Edit this Template..." item. Otherwise an "Insert Snippet" submenu
        ''' and an "Add to Snippets" item are appended. The selection is captured before the menu is
        ''' built, so snippet items insert at the place where the menu was opened.
        ''' </summary>
        Private Sub RichEditControl_PopupMenuShowing(sender As System.Object, e As DevExpress.XtraRichEdit.PopupMenuShowingEventArgs)
            Dim cursorPosition As DocumentRange = Me.RichEditControl.Document.Selection
            If IsLabelTemplate AndAlso frmLabelSetup IsNot Nothing Then
                DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Clear()
                Dim at As New DevExpress.Utils.Menu.DXMenuItem("Edit this Template...")
                at.Enabled = True
                DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(at)
                ' Each item is new every time the menu shows, so handlers never pile up on one
                ' item.
                AddHandler at.Click, AddressOf EditTemplate
                Exit Sub
            End If
            Dim item As New DevExpress.Utils.Menu.DXSubMenuItem("Insert Snippet")
            item.BeginGroup = True
            DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(item)
            CreateSnippetMenuItems(item, cursorPosition)

            Dim addSnip As New DevExpress.Utils.Menu.DXMenuItem("Add to Snippets")
            ' Adding a snippet needs selected text, so the item is greyed out when the selection
            ' length is zero.
            addSnip.Enabled = RichEditControl.Document.Selection.Length > 0
            DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(addSnip)
            AddHandler addSnip.Click, AddressOf AddToSnippets
        End Sub

        ''' <summary>
        ''' Builds one coloured submenu per category, holding one SnippetMenuItem per snippet; each
        ''' item gets the document, its description and the captured range, and carries its rich
        ''' text in Tag. A category with no snippets still yields an empty submenu. With no
        ''' categories at all, a single disabled "(empty)" item is put at the top.
        ''' </summary>
        Private Sub CreateSnippetMenuItems(ByVal menu As DevExpress.Utils.Menu.DXSubMenuItem, _
            ByVal range As DevExpress.XtraRichEdit.API.Native.DocumentRange)
            If _snippetItems.Count > 0 Then
                For Each category As SnippetCategory In _snippetItems
                    Dim MyCat As New DevExpress.Utils.Menu.DXSubMenuItem
                    With MyCat
                        .Caption = category.SnippetCategoryDescription
                        ' Color.FromArgb(Integer) reads the stored integer as a packed 32-bit ARGB
                        ' value.
                        .Appearance.BackColor = Color.FromArgb(category.SnippetCategoryColour)
                    End With
                    For Each snippet As Snippets In category.Snippets
                        Dim Item As New SnippetMenuItem(RichEditControl.Document, snippet.SnippetDescription, range)
                        Item.Tag = snippet.SnippetRichText
                        MyCat.Items.Add(Item)
                    Next
                    menu.Items.Add(MyCat)
                Next
            Else
                Dim Item As New DevExpress.Utils.Menu.DXMenuItem("(empty)")
                Item.Enabled = False
                menu.Items.Insert(0, Item)
            End If
        End Sub

        ''' <summary>
        ''' Handles Dragging from a listbox to the Editor
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub lstControl_MouseDown(sender As Object, e As MouseEventArgs) Handles lstAppointment.MouseDown,
                        lstClient.MouseDown,
                        lstClientHistory.MouseDown,
                        lstReferrer.MouseDown,
                        lstConsultation.MouseDown,
                        lstTables.MouseDown
            ' lbc and p are form fields that lstControl_MouseMove reads. An empty p means no drag
            ' may start.
            lbc = CType(sender, ListBoxControl)
            RichEditControl.AllowDrop = True
            p = New Point(e.X, e.Y)
            ' IndexFromPoint returns -1 when the click is not on an item. Resetting p then stops
            ' MouseMove from starting a drag.
            Dim index As Integer = lbc.IndexFromPoint(p)
            If (index = -1) Then
                p = Point.Empty
            Else
                ' This flag tells DragOver and DragDrop to handle the drop themselves; only a
                ' completed drop clears it.
                customDragDropTarget = True
                Dim dataSnippet As New DataObject()
                dataSnippet.SetData(DataFormats.Text, False, "(" & lbc.GetItemText(index) & ")")
            End If
        End Sub

        ''' <summary>
        ''' A drag starts only with the left button down and a recorded p, once the pointer has
        ''' moved beyond the system drag size on either axis. With a 4x4 size, pressing at (10,10)
        ''' and moving to (15,11) gives dx 5 &gt; 4, so the drag starts. The dragged text is the
        ''' selected item wrapped in parentheses, so "First Name" becomes "(First Name)".
        ''' </summary>
        Private Sub lstControl_MouseMove(sender As Object, e As MouseEventArgs) Handles lstAppointment.MouseMove, _
                        lstClient.MouseMove, _
                        lstClientHistory.MouseMove, _
                        lstReferrer.MouseMove, _
                        lstConsultation.MouseMove, _
                        lstTables.MouseMove
            Dim lsDragSource As ListBoxControl = CType(sender, ListBoxControl)
            If (e.Button = System.Windows.Forms.MouseButtons.Left AndAlso p <> Point.Empty) Then
                If (((Math.Abs((e.X - p.X)) > SystemInformation.DragSize.Width)) Or ((Math.Abs((e.Y - p.Y)) > SystemInformation.DragSize.Height))) Then
                    lsDragSource.DoDragDrop("(" & lsDragSource.GetItemText(lsDragSource.SelectedIndex) & ")", DragDropEffects.Copy)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only string data is given the Copy effect; for other data the effect is left unchanged.
        ''' </summary>
        Private Sub RichEditControl_DragEnter(sender As Object, e As DragEventArgs) Handles RichEditControl.DragEnter
            If (e.Data.GetDataPresent(DataFormats.StringFormat)) Then
                e.Effect = DragDropEffects.Copy
            End If
        End Sub

        ''' <summary>
        ''' The mouse's screen position is turned into client pixels and then into document units
        ''' using the control's DPI to find a document position. The caret is moved there, so the
        ''' drop lands at the caret. Refresh erases the previous marker before a 2-pixel blue bar is
        ''' drawn at the new spot. The Graphics object is created once and kept in richEditGraphics.
        ''' </summary>
        Private Sub RichEditControl_DragOver(sender As Object, e As DragEventArgs) Handles RichEditControl.DragOver
            If Me.customDragDropTarget Then
                Dim pnt As Point = Units.PixelsToDocuments(Me.RichEditControl.PointToClient(MousePosition), Me.RichEditControl.DpiX, Me.RichEditControl.DpiY)
                Dim pos As DocumentPosition = Me.RichEditControl.GetPositionFromPoint(pnt)
                If pos IsNot Nothing Then
                    Dim r As Rectangle = Units.DocumentsToPixels(Me.RichEditControl.GetBoundsFromPosition(pos), Me.RichEditControl.DpiX, Me.RichEditControl.DpiY)
                    Me.RichEditControl.Document.CaretPosition = pos
                    If Me.richEditGraphics Is Nothing Then Me.richEditGraphics = Me.RichEditControl.CreateGraphics()
                    r.Width = 2
                    Me.RichEditControl.Refresh()
                    richEditGraphics.FillRectangle(System.Drawing.Brushes.Blue, r)
                    Me.RichEditControl.ScrollToCaret()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Tries to insert the dropped string as RTF first. If that throws, the same string is
        ''' inserted as plain text at the caret. The flag is cleared afterwards, so later ordinary
        ''' drags skip this handler.
        ''' </summary>
        Private Sub RichEditControl_DragDrop(sender As Object, e As DragEventArgs) Handles RichEditControl.DragDrop
            If Me.customDragDropTarget Then
                Dim itemText As String = CType(e.Data.GetData(DataFormats.StringFormat), String)
                Try
                    RichEditControl.Document.InsertRtfText(RichEditControl.Document.CaretPosition, itemText)
                Catch ex As Exception
                    RichEditControl.Document.InsertText(RichEditControl.Document.CaretPosition, itemText)
                End Try
                Me.customDragDropTarget = False
            End If
        End Sub

#End Region

        ''' <summary>
        ''' To intercept new opened docs and set Dirty to False
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub RichEditControl_DocumentLoaded(sender As Object, e As System.EventArgs) Handles RichEditControl.DocumentLoaded
            ' Only documents that are not label templates turn on dirty tracking here; loading a
            ' label template leaves AllowChange as it was.
            If Not IsLabelTemplate Then AllowChange = True

        End Sub

        ''' <summary>
        ''' To Handle the Asterisk on the Form's title and mark it as Dirty
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub RichEditControl_ModifiedChanged(sender As Object, e As EventArgs) Handles RichEditControl.ModifiedChanged
            ' An asterisk is appended only when tracking is allowed, the control is modified and
            ' the title has none yet. Every other case strips every asterisk from the title. So
            ' going from unmodified to modified adds one, and the next change back removes it.
            If Me.Text.Contains("*") = False AndAlso AllowChange AndAlso CType(sender, DevExpress.XtraRichEdit.RichEditControl).Modified Then
                Me.Text = String.Format("{0}*", Me.Text)
            Else
                Me.Text = Me.Text.Replace("*", "")
            End If

        End Sub

        ''' <summary>
        ''' Unless SkipSave is set, closing runs the save prompt, and a Cancel answer keeps the form
        ''' open.
        ''' </summary>
        Private Sub TemplateEditorDX_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
            If Not SkipSave Then
                If SaveDocumentWithVerification(True, False) = Windows.Forms.DialogResult.Cancel Then e.Cancel = True
            End If
        End Sub

        Private Sub btnOpenFile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOpenFile.ItemClick
            LoadFileMain("", False, True)
        End Sub

        Private Sub btnNewDocument_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNewDocument.ItemClick
            ' The new document is opened through the main form as the "Blank" letter for the
            ' current ClientGUID.
            MainForm.GetLetter("Blank", ClientGUID, True)
        End Sub

        ''' <summary>
        ''' The glyph is swapped to match the state: Tag holds the image for "on" and GlyphDisabled
        ''' the image for "off".
        ''' </summary>
        Private Sub bciCheckAsTyped_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciCheckAsTyped.CheckedChanged
            Dim t As Boolean = DirectCast(sender, BarCheckItem).Checked
            If t Then
                SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.AsYouType
                bciCheckAsTyped.Glyph = bciCheckAsTyped.Tag
            Else
                SpellChecker1.SpellCheckMode = DevExpress.XtraSpellChecker.SpellCheckMode.OnDemand
                bciCheckAsTyped.Glyph = bciCheckAsTyped.GlyphDisabled
            End If
        End Sub

        ''' <summary>
        ''' Rebuilds the label template dropdown each time its editor opens. Each row of
        ''' ddTemplates' table is loaded into a throwaway RichEditControl and kept when the document
        ''' has a "LabelText" variable. Load errors are ignored, and the Using block disposes the
        ''' control.
        ''' </summary>
        Private Sub beiLabelTemplates_ShowingEditor(sender As System.Object, e As DevExpress.XtraBars.ItemCancelEventArgs) Handles beiLabelTemplates.ShowingEditor
            'Get Label Templates from Templates directory
            Dim labelTemplates As New List(Of LabelTemplateFile)
            labelTemplates.Clear()
            Using TryTemplate As New RichEditControl
                Dim tRow As DataRow
                For Each tRow In CType(ddTemplates.DataSource, DataTable).Rows
                    Try
                        TryTemplate.LoadDocument(tRow("ReportPath").ToString, DocumentFormat.OpenXml)
                    Catch ex As Exception

                    End Try
                    If TryTemplate.Document.Variables("LabelText") IsNot Nothing Then
                        ' ValueMember "FilePath" and DisplayMember "Name" below must match
                        ' property names of LabelTemplateFile, which is built from the ID,
                        ' ReportPath and Report columns.
                        labelTemplates.Add(New LabelTemplateFile(tRow("ID").ToString, tRow("ReportPath").ToString, tRow("Report").ToString))
                    End If
                Next
            End Using
            With repoLabelTemplates
                .DataSource = labelTemplates
                .ShowHeader = False
                .AllowNullInput = DefaultBoolean.False
                .ValueMember = "FilePath"
                .DisplayMember = "Name"
                .Columns.Clear()
                .Columns.Add(New Controls.LookUpColumnInfo("Name", 120, "Template"))
                .NullText = String.Empty
                .DropDownRows = 10
            End With
        End Sub

        ''' <summary>
        ''' Stores the chosen path and display text, then asks the main form to open the letter
        ''' named by the bare file name, so "C:\T\Avery.docx" opens "Avery". It then enables
        ''' template saving and the client picker.
        ''' </summary>
        Private Sub repoLabelTemplates_EditValueChanged(sender As Object, e As EventArgs) Handles repoLabelTemplates.EditValueChanged
            Dim thelookup As LookUpEdit = CType(sender, LookUpEdit)
            If thelookup.EditValue Is Nothing Then Exit Sub
            selectedTemplatePath = CType(thelookup.EditValue, String)
            _selectedTemplate = thelookup.Text
            MainForm.GetLetter(Path.GetFileNameWithoutExtension(selectedTemplatePath), ClientGUID, True, False)
            bbiSaveAsTemplate.Enabled = True
            ddClientsContainer.Enabled = True
        End Sub

        ''' <summary>
        ''' On the Labels page, a label template disables the data panels and hides the other ribbon
        ''' pages. The Letters page restores both, and any other page leaves everything unchanged.
        ''' </summary>
        Private Sub mainRibbon_SelectedPageChanged(sender As Object, e As EventArgs) Handles mainRibbon.SelectedPageChanged
            If mainRibbon.SelectedPage.Name = pgeLabel.Name Then
                If IsLabelTemplate Then
                    PanelsEnabled(False)
                    HideNonLabelPages(False)
                End If
            ElseIf mainRibbon.SelectedPage.Name = pgeLetters.Name Then
                PanelsEnabled(True)
                HideNonLabelPages(True)
            End If
        End Sub

        ''' <summary>
        ''' Swaps the glyph, then, only when a template is loaded, redraws the frames and rewrites
        ''' the document variables without saving the file.
        ''' </summary>
        Private Sub bciShowTheBorders_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles bciShowTheBorders.CheckedChanged
            If DirectCast(sender, BarCheckItem).Checked Then
                bciShowTheBorders.Glyph = bciShowTheBorders.Tag
            Else
                bciShowTheBorders.Glyph = bciShowTheBorders.GlyphDisabled
            End If
            If IsTemplateLoaded() Then
                DrawLabelFrames()
                SaveLabelTemplate(False, True)
            End If
        End Sub


#End Region


#Region " Procedures  and Functions"

        ''' <summary>
        ''' Answering Yes stores the document in the client record and clears IsTemplate; No leaves
        ''' both untouched.
        ''' </summary>
        Private Sub DoSavePromptAfterPrint()
            If XtraMessageBox.Show("Do you wish to save the document to the Clients Record?", _
                                           "Save Document", _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                FileSaveToClientRecord()
                IsTemplate = False
            End If
        End Sub

        Private Function HasSelectedClient() As Boolean

            ' EditValue is converted to a Guid, and Guid.Empty is treated as no client selected.
            Dim theClient As Guid = ddClientsContainer.EditValue
            Return theClient <> Guid.Empty

        End Function

        ''' <summary>
        ''' Each page is looked up by its caption and skipped if it is not found, so these strings
        ''' must match the ribbon captions exactly.
        ''' </summary>
        Private Sub HideNonLabelPages(ByVal isVisible As Boolean)
            If mainRibbon.TotalPageCategory.GetPageByText("Edit") IsNot Nothing Then
                mainRibbon.TotalPageCategory.GetPageByText("Edit").Visible = isVisible
            End If
            If mainRibbon.TotalPageCategory.GetPageByText("Insert") IsNot Nothing Then
                mainRibbon.TotalPageCategory.GetPageByText("Insert").Visible = isVisible
            End If
            If mainRibbon.TotalPageCategory.GetPageByText("View") IsNot Nothing Then
                mainRibbon.TotalPageCategory.GetPageByText("View").Visible = isVisible
            End If
            If mainRibbon.TotalPageCategory.GetPageByText("Page Layout") IsNot Nothing Then
                mainRibbon.TotalPageCategory.GetPageByText("Page Layout").Visible = isVisible
            End If
            If mainRibbon.TotalPageCategory.GetPageByText("Letters") IsNot Nothing Then
                mainRibbon.TotalPageCategory.GetPageByText("Letters").Visible = isVisible
            End If
        End Sub
#End Region

#Region " Procedures "
        ''' <summary>
        ''' Method to Add a label Frame and populate it from the Label text
        ''' </summary>
        ''' <param name="theFrame">The Framebox to populate</param>
        ''' <param name="theAddress">The AddressDetail to add to this label</param>
        ''' <remarks></remarks>
        Private Sub MergeToFrame(ByVal theFrame As Shape, theAddress As AddressDetail)
            'This line creates a local instance of RichEditControl that will serve as an envelope address preparer.
            Dim theEditor As New RichEditControl
            theEditor.RtfText = theLabelText
            ValidateMergeField(theEditor, "{Title}", theAddress.Title)
            ValidateMergeField(theEditor, "{First Name}", theAddress.FirstName)
            ValidateMergeField(theEditor, "{Last Name}", theAddress.LastName)
            ValidateMergeField(theEditor, "{Address Line 1}", theAddress.AddressLine1)
            ValidateMergeField(theEditor, "{Address Line 2}", theAddress.AddressLine2)
            ValidateMergeField(theEditor, "{Suburb}", theAddress.SubUrb)
            ValidateMergeField(theEditor, "{State/Region}", theAddress.State)
            ValidateMergeField(theEditor, "{Postal Code}", theAddress.PostCode)
            theEditor.Document.ReplaceAll(vbNewLine & "**REMOVED**", "", SearchOptions.None)
            ' Catches markers that had no line break before them, such as one on the first line.
            theEditor.Document.ReplaceAll("**REMOVED**", "", SearchOptions.None)
            theFrame.TextBox.Document.AppendRtfText(String.Format("{0}", theEditor.RtfText))
            theEditor.Dispose()

        End Sub

        ''' <summary>
        ''' Uses a whole-word match. A null or empty value is replaced by the "**REMOVED**" marker,
        ''' which MergeToFrame strips afterwards.
        ''' </summary>
        Private Sub ValidateMergeField(ByVal theEditor As RichEditControl, ByVal placeHolder As String, ByVal fieldValue As String)
            If String.IsNullOrEmpty(fieldValue) Then
                theEditor.Document.ReplaceAll(placeHolder, "**REMOVED**", SearchOptions.WholeWord)
            Else
                theEditor.Document.ReplaceAll(placeHolder, fieldValue, SearchOptions.WholeWord)
            End If
        End Sub

        ''' <summary>
        ''' Resets labelMergingStarted and wraps everything in BeginUpdate/EndUpdate. For a label
        ''' template, a fresh setup form is filled from the variables, the Labels page is selected
        ''' and the border checkbox is matched to the existing shapes. Other documents get their
        ''' panels re-enabled.
        ''' </summary>
        Public Sub LoadLabelTemplateDetails()
            labelMergingStarted = False
            ' Prevents UI update while a large number of changes are made to the document.
            RichEditControl.BeginUpdate()
            If IsLabelTemplate Then
                frmLabelSetup.Dispose()
                frmLabelSetup = New LabelSetupForm
                ' Splits on '|' (Chr 124). For example, "297|210|5|10|7|3|38|63|2|0" gives
                ' PageHeight 297, NoOfRows 7, NoOfColumns 3 and LabelWidth 63. Fewer than ten
                ' parts, or a part that is not a number, throws.
                Dim ary() As String = RichEditControl.Document.Variables("LabelDimensions").ToString.Split(Chr(124))
                'PageHeight|PageWidth|PageMarginLeft|PageMarginTop|NoOfRows|NoOfColumns|LabelHeight|LabelWidth|SpaceHorizontal|SpaceVertical
                frmLabelSetup.PageHeight = Convert.ToInt32(ary(0))
                frmLabelSetup.PageWidth = Convert.ToInt32(ary(1))
                frmLabelSetup.PageMarginLeft = Convert.ToInt32(ary(2))
                frmLabelSetup.PageMarginTop = Convert.ToInt32(ary(3))
                frmLabelSetup.NoOfRows = Convert.ToInt32(ary(4))
                frmLabelSetup.NoOfColumns = Convert.ToInt32(ary(5))
                frmLabelSetup.LabelHeight = Convert.ToInt32(ary(6))
                frmLabelSetup.LabelWidth = Convert.ToInt32(ary(7))
                frmLabelSetup.SpaceHorizontal = Convert.ToInt32(ary(8))
                frmLabelSetup.SpaceVertical = Convert.ToInt32(ary(9))
                frmLabelSetup.LabelText = RichEditControl.Document.Variables("LabelText")
                theLabelText = frmLabelSetup.LabelText
                TemplateLoaded = True
                ' Switching to the Labels page fires SelectedPageChanged, which disables the
                ' panels, so the direct call is needed only when that page is already showing.
                If mainRibbon.SelectedPage.Name <> pgeLabel.Name Then
                    mainRibbon.SelectedPage = mainRibbon.MergedPages("Labels")
                Else
                    PanelsEnabled(False)
                End If
                ' Saves the user's selection, selects the whole document to collect its shapes,
                ' then restores the selection so the caret does not move.
                Dim rng As DocumentRange = RichEditControl.Document.Selection
                RichEditControl.Document.Selection = RichEditControl.Document.CreateRange(0, RichEditControl.Document.Length)
                Dim updateDoc As SubDocument = RichEditControl.Document.Selection.BeginUpdateDocument()
                Dim rics As ReadOnlyShapeCollection = updateDoc.Shapes.Get(RichEditControl.Document.Selection)
                RichEditControl.Document.Selection.EndUpdateDocument(updateDoc)
                RichEditControl.Document.Selection = rng

                ' If the first shape has an empty line colour, the frames were saved without
                ' borders, so the checkbox is cleared to match.
                If rics.Count > 0 AndAlso rics(0).Line.Color = Color.Empty Then
                    bciShowTheBorders.Checked = False
                End If
            Else
                PanelsEnabled(True)
            End If
            RichEditControl.EndUpdate()
        End Sub

        ''' <summary>
        ''' Turns the seven data and snippet panels on or off together.
        ''' </summary>
        Private Sub PanelsEnabled(ByVal enabled As Boolean)
            pnlClientHistory.Enabled = enabled
            pnlAppointments.Enabled = enabled
            pnlClientDetails.Enabled = enabled
            pnlConsultation.Enabled = enabled
            pnlReferrer.Enabled = enabled
            pnlSnippets.Enabled = enabled
            pnlTables.Enabled = enabled
        End Sub

        ''' <summary>
        ''' The zero-argument overload prompts for a name and saves both the variables and the file.
        ''' </summary>
        Private Sub SaveLabelTemplate()
            SaveLabelTemplate(True)
        End Sub

        Private Sub SaveLabelTemplate(ByVal WillPrompt4Name As Boolean)
            SaveLabelTemplate(WillPrompt4Name, False)
        End Sub

        ''' <summary>
        ''' When saving the file, the name comes from the prompt or the selected template's path,
        ''' and must be 1 to 20 characters with a setup form present. The ten values are written in
        ''' the same order that LoadLabelTemplateDetails parses them. An existing label template has
        ''' its variables overwritten; otherwise they are added.
        ''' </summary>
        Private Sub SaveLabelTemplate(ByVal WillPrompt4Name As Boolean, ByVal SaveVariablesOnly As Boolean)
            Dim strfileName As String = String.Empty
            If Not SaveVariablesOnly Then
                If WillPrompt4Name Then
                    strfileName = InputBox("Please give your Template a descriptive name (20 char or less)", "Template Name")
                Else
                    strfileName = Path.GetFileNameWithoutExtension(selectedTemplatePath)
                End If
                If strfileName.Length = 0 Then Exit Sub
                If strfileName.Length > 20 Then
                    XtraMessageBox.Show("Template name too long. Please keep it to less than 20 Characters")
                    Exit Sub
                End If
                If frmLabelSetup Is Nothing Then
                    XtraMessageBox.Show("Error retrieving template details", "Error saving Template", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            Try
                Dim labeLParams As New StringBuilder
                labeLParams.Length = 0
                labeLParams.Append(frmLabelSetup.PageHeight.ToString & "|")
                labeLParams.Append(frmLabelSetup.PageWidth.ToString & "|")
                labeLParams.Append(frmLabelSetup.PageMarginLeft.ToString & "|")
                labeLParams.Append(frmLabelSetup.PageMarginTop.ToString & "|")
                labeLParams.Append(frmLabelSetup.NoOfRows.ToString & "|")
                labeLParams.Append(frmLabelSetup.NoOfColumns.ToString & "|")
                labeLParams.Append(frmLabelSetup.LabelHeight.ToString & "|")
                labeLParams.Append(frmLabelSetup.LabelWidth.ToString & "|")
                labeLParams.Append(frmLabelSetup.SpaceHorizontal.ToString & "|")
                labeLParams.Append(frmLabelSetup.SpaceVertical.ToString)
                If IsLabelTemplate Then
                    Document.Variables("LabelDimensions") = labeLParams.ToString
                    Document.Variables("TemplateName") = Path.GetFileNameWithoutExtension(Path.Combine(My.MyApplication.MPS.TemplateLocation, String.Format("{0}.docx", strfileName)))
                    Document.Variables("LabelText") = frmLabelSetup.LabelText
                    Document.Variables("Filename") = Path.Combine(My.MyApplication.MPS.TemplateLocation, String.Format("{0}.docx", strfileName))
                Else
                    Document.Variables.Add("LabelDimensions", labeLParams.ToString)
                    Document.Variables.Add("TemplateName", Path.GetFileNameWithoutExtension(Path.Combine(My.MyApplication.MPS.TemplateLocation, String.Format("{0}.docx", strfileName))))
                    Document.Variables.Add("LabelText", frmLabelSetup.LabelText)
                    Document.Variables.Add("Filename", Path.Combine(My.MyApplication.MPS.TemplateLocation, String.Format("{0}.docx", strfileName)))
                End If

                ' A file save marks the document saved and reloads it. A variables-only update
                ' sets AlreadySaved to False, so the change still counts as unsaved.
                If Not SaveVariablesOnly Then
                    RichEditControl.SaveDocument(Path.Combine(My.MyApplication.MPS.TemplateLocation, String.Format("{0}.docx", strfileName)), DocumentFormat.OpenXml)
                    AlreadySaved = True
                    LoadTemplate(strfileName, False, False)
                Else
                    AlreadySaved = False
                End If
            Catch ex As Exception
                XtraMessageBox.Show("Error saving file - Windows returned the following message:" & vbCrLf & ex.Message, "Error saving Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                ' The presenter's unit of work is committed only on the file-saving path, and it
                ' runs even when the save failed and the error was shown.
                If Not SaveVariablesOnly Then presenter.uow.CommitChanges()
            End Try
        End Sub

#End Region

    End Class
End Namespace
