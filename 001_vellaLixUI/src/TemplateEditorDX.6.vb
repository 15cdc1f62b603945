' Customises the letter and template editor form built on a rich edit control. A command factory
' service swaps the control's save, save-as, open, new and three print commands for custom
' subclasses. The save, open and new subclasses have empty ExecuteCore bodies, while the print
' variants call back into two form-supplied delegates after printing. Snippets reach the document
' from a context menu item, from drag-and-drop out of a grid, or by double-click. Documents are
' saved either into a per-client folder under local document storage or to any location chosen in
' a save dialog. Both save paths make PDFs by first writing a .docx copy to the temp folder and
' exporting it, and both reload the result through LoadFileMain.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace vellaLix.UI
Partial Public Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.ITemplateEditorTX

    ''' <summary>
    ''' Set to True when a left press with no modifier keys lands on a snippet row.
    ''' </summary>
    Private customDragDropTarget As Boolean
    ''' <summary>
    ''' Hit info of the last qualifying left press on a snippet row. Every mouse down resets it, and
    ''' MouseMove starts a drag only while it is not Nothing.
    ''' </summary>
    Private downHitInfo As GridHitInfo
    ''' <summary>
    ''' Shown only while the selection is inside a table, as set by the SelectionChanged handler.
    ''' </summary>
    Friend WithEvents TableToolsRibbonPageCategory1 As DevExpress.XtraRichEdit.UI.TableToolsRibbonPageCategory


#Region "Delegates and Handlers"

    ''' <summary>
    ''' Supplied by the form to the print commands. A True result means a client is selected and the
    ''' save prompt should follow printing.
    ''' </summary>
    Public Delegate Function CheckedClientSelection() As Boolean
    ''' <summary>
    ''' Callback the print commands run after printing to offer saving the document.
    ''' </summary>
    Public Delegate Sub SaveAfterPrint()

#Region "Custom Commands"

    ''' <summary>
    ''' Save file to client record
    ''' </summary>
    Public Class CustomSaveDocumentCommand
        Inherits SaveDocumentCommand

        Public Sub New(ByVal control As IRichEditControl)
            MyBase.New(control)
        End Sub

        ''' <summary>
        ''' The empty body means the FileSave command returned by the factory does nothing when
        ''' executed.
        ''' </summary>
        Protected Overrides Sub ExecuteCore()
        End Sub
    End Class
    ''' <summary>
    ''' Save as 
    ''' </summary>
    Public Class CustomSaveAsDocumentCommand
        Inherits SaveDocumentAsCommand
        Public Sub New(ByVal control As IRichEditControl)
            MyBase.New(control)
        End Sub

        ''' <summary>
        ''' Save As produced by the factory is likewise a no-op when executed.
        ''' </summary>
        Protected Overrides Sub ExecuteCore()
        End Sub
    End Class
    ''' <summary>
    ''' Do 'Open Document' cmd Delegate
    ''' </summary>
    Public Class CustomLoadDocumentCommand
        Inherits LoadDocumentCommand
        Public Sub New(ByVal control As IRichEditControl)
            MyBase.New(control)
        End Sub

        ''' <summary>
        ''' Open from the control's built-in UI performs no load, because this override has no body.
        ''' </summary>
        Protected Overrides Sub ExecuteCore()
        End Sub
    End Class
    Public Class CustomNewDocumentCommand
        Inherits CreateEmptyDocumentCommand
        Public Sub New(ByVal control As IRichEditControl)
            MyBase.New(control)
        End Sub

        ''' <summary>
        ''' New document from the control's built-in UI leaves the current document unchanged,
        ''' because ExecuteCore is empty.
        ''' </summary>
        Protected Overrides Sub ExecuteCore()
        End Sub
    End Class
    ''' <summary>
    ''' Do Custom 'Print' cmd
    ''' </summary>
    Public Class CustomPrintCommand

        Inherits PrintCommand

        Private SavePromptDelegate As SaveAfterPrint 'ptr to save prompt function
        Private CheckedClientSelectionDelegate As CheckedClientSelection 'ptr to client selection check

        Public Sub New(ByVal control As DevExpress.XtraRichEdit.IRichEditControl, ByVal savePrompter As SaveAfterPrint, ByVal clientSelectionChecker As CheckedClientSelection)
            MyBase.New(control)
            SavePromptDelegate = savePrompter
            CheckedClientSelectionDelegate = clientSelectionChecker
        End Sub

        ''' <summary>
        ''' prints, then prompts to save when a client is selected
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub ExecuteCore()
            ' The base print runs first, so the save prompt appears only after the print call has
            ' returned.
            MyBase.ExecuteCore()
            If CheckedClientSelectionDelegate.Invoke Then
                SavePromptDelegate.Invoke()
            End If
        End Sub

    End Class
    ''' <summary>
    ''' Do Custom 'PrintPreview' cmd
    ''' </summary>
    Public Class CustomPrintPreviewCommand

        Inherits PrintPreviewCommand

        Private SavePromptDelegate As SaveAfterPrint 'ptr to save prompt function
        Private CheckedClientSelectionDelegate As CheckedClientSelection
        ''' <summary>
        ''' Receives the same control through an implicit conversion to IPrintable. If the control
        ''' does not implement IPrintable, the cast fails at run time in the constructor.
        ''' </summary>
        Private PrintableControl As IPrintable

        Public Sub New(ByVal control As DevExpress.XtraRichEdit.IRichEditControl, ByVal savePrompter As SaveAfterPrint, ByVal clientSelectionChecker As CheckedClientSelection)
            MyBase.New(control)
            SavePromptDelegate = savePrompter
            CheckedClientSelectionDelegate = clientSelectionChecker
            PrintableControl = control
        End Sub

        ''' <summary>
        ''' does some custom printing stuff
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub ExecuteCore()
            ' The base preview is not called. The custom form receives the printable control and
            ' both delegates, so it decides on the save prompt itself, and ShowDialog blocks until
            ' the preview closes.
            Dim previewForm As New CustomPrintPreviewForm(PrintableControl, SavePromptDelegate, CheckedClientSelectionDelegate)
            previewForm.ShowDialog()
        End Sub


    End Class
    ''' <summary>
    ''' Do Custom 'QuickPrint' cmd
    ''' </summary>
    Public Class CustomQuickPrintCommand

        Inherits QuickPrintCommand

        Private SavePromptDelegate As SaveAfterPrint 'ptr to save prompt function
        Private CheckedClientSelectionDelegate As CheckedClientSelection 'ptr to client selection check

        Public Sub New(ByVal control As DevExpress.XtraRichEdit.IRichEditControl, ByVal savePrompter As SaveAfterPrint, ByVal clientSelectionChecker As CheckedClientSelection)
            MyBase.New(control)
            SavePromptDelegate = savePrompter
            CheckedClientSelectionDelegate = clientSelectionChecker
        End Sub

        ''' <summary>
        ''' prints, then prompts to save when a client is selected
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub ExecuteCore()
            ' Same order as CustomPrintCommand: quick print first, then the save prompt only when
            ' the client check returns True.
            MyBase.ExecuteCore()
            If CheckedClientSelectionDelegate.Invoke Then
                SavePromptDelegate.Invoke()
            End If
        End Sub

    End Class
    ''' <summary>
    ''' Do Custom MenuItem 'Insert Snippet'
    ''' </summary>
    Public Class SnippetMenuItem
        Inherits DXMenuItem

        Private ReadOnly document As Document
        Private ReadOnly range As DocumentRange

        ''' <summary>
        ''' The suggestion text becomes the menu caption. The text actually inserted is read from
        ''' Tag at click time, so the creator must set Tag before the menu is shown.
        ''' </summary>
        Public Sub New(ByVal document As Document, ByVal suggestion As String, ByVal range As DocumentRange)
            MyBase.New(suggestion)
            Me.document = document
            Me.range = range
        End Sub

        ''' <summary>
        ''' Handles click event
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub OnClick()
            Try
                ' RTF insertion is tried first. If the Tag text is not accepted as RTF and the
                ' call throws, the same text is inserted literally at the caret, so the snippet
                ' still appears.
                document.InsertRtfText(document.CaretPosition, Tag.ToString)
            Catch ex As Exception
                document.InsertText(document.CaretPosition, Tag.ToString)
            End Try
        End Sub
    End Class

#End Region

#Region "CustomLabelObject"

    ''' <summary>
    ''' Wraps the control's default mouse handler and forwards every call except left-button presses
    ''' while label-template mode is on.
    ''' </summary>
    Public Class LetterEditorCustomMouseHandlerService

        Inherits DevExpress.Services.MouseHandlerServiceWrapper

        ' Members
        Private ReadOnly provider As IServiceProvider
        Private _isLabelTemplate As Boolean

        Public Property IsLabelTemplate() As Boolean
            Get
                Return Me._isLabelTemplate
            End Get
            Set(ByVal value As Boolean)
                _isLabelTemplate = value
            End Set
        End Property

        ' Methods
        Public Sub New(ByVal provider As IServiceProvider, ByVal service As DevExpress.Services.IMouseHandlerService, IsLabelTemplate As Boolean)
            ' Chains to the two-argument constructor and then sets the flag. The single-argument
            ' constructor leaves the provider as Nothing and the flag False.
            Me.New(provider, service)
            _isLabelTemplate = IsLabelTemplate
        End Sub

        Public Sub New(ByVal provider As IServiceProvider, ByVal service As DevExpress.Services.IMouseHandlerService)
            MyBase.New(service)
            Me.provider = provider
        End Sub

        Public Sub New(ByVal service As DevExpress.Services.IMouseHandlerService)
            MyBase.New(service)
        End Sub


        ''' <summary>
        ''' When is LabelTemplate, left mouse down is disabled
        ''' </summary>
        ''' <param name="e"></param>
        Public Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' Forwarded unless both conditions hold. For example, with a label template a right
            ' click is still passed on, but a left click is swallowed, so the base handler never
            ' processes it.
            If Not _isLabelTemplate OrElse Not e.Button = MouseButtons.Left Then
                MyBase.OnMouseDown(e)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Wraps the control's default command factory. Seven command ids return custom commands, and
    ''' every other id is delegated to the wrapped service.
    ''' </summary>
    Public Class CustomRichEditCommandFactoryService
        Implements IRichEditCommandFactoryService

        ' Fields
        Private ReadOnly service As IRichEditCommandFactoryService
        Private ReadOnly control As RichEditControl
        Private ReadOnly SaveAfterPrintDelegate As SaveAfterPrint 'try to overrride print command
        Private ReadOnly CheckedClientSelectionDelegate As CheckedClientSelection 'check a client is selected

        ' Methods
        Public Sub New(ByVal control As RichEditControl, ByVal service As IRichEditCommandFactoryService)
            ' Both arguments are checked before being stored, so CreateCommand can rely on control
            ' and service being set.
            Guard.ArgumentNotNull(control, "control")
            Guard.ArgumentNotNull(service, "service")
            Me.control = control
            Me.service = service
        End Sub

        ''' <summary>
        ''' Only this constructor gives the print commands their callbacks. The two-argument form
        ''' leaves both delegate fields as Nothing.
        ''' </summary>
        Public Sub New(ByVal control As RichEditControl, ByVal service As IRichEditCommandFactoryService, ByVal savePrompter As SaveAfterPrint, ByVal clientSelectionChecker As CheckedClientSelection)
            Me.New(control, service)
            SaveAfterPrintDelegate = savePrompter
            CheckedClientSelectionDelegate = clientSelectionChecker
        End Sub

        Public Function CreateCommand(ByVal id As RichEditCommandId) As RichEditCommand Implements IRichEditCommandFactoryService.CreateCommand
            ' Each request builds a fresh command instance. Ids not listed fall through to the
            ' wrapped service, so other toolbar commands keep their default behaviour.
            Select Case id
                Case RichEditCommandId.FileSave
                    Return New CustomSaveDocumentCommand(control)

                Case RichEditCommandId.FileSaveAs
                    Return New CustomSaveAsDocumentCommand(control)

                Case RichEditCommandId.FileOpen
                    Return New CustomLoadDocumentCommand(control)

                Case RichEditCommandId.FileNew
                    Return New CustomNewDocumentCommand(control)


                ' Print, PrintPreview and QuickPrint all share the same pair of delegates passed
                ' to this factory.
                Case RichEditCommandId.Print
                    Return New CustomPrintCommand(control, SaveAfterPrintDelegate, CheckedClientSelectionDelegate)

                Case RichEditCommandId.PrintPreview
                    Return New CustomPrintPreviewCommand(control, SaveAfterPrintDelegate, CheckedClientSelectionDelegate)

                Case RichEditCommandId.QuickPrint
                    Return New CustomQuickPrintCommand(control, SaveAfterPrintDelegate, CheckedClientSelectionDelegate)

                Case Else
                    Return service.CreateCommand(id)

            End Select
        End Function


    End Class

#End Region

#End Region

#Region "CustomObjects"

    ''' <summary>
    ''' Plain holder for a label template's id, file path and display name. The constructor sets all
    ''' three and the properties can change them later.
    ''' </summary>
    Public Class LabelTemplateFile
        Public Sub New(ByVal iD As String, ByVal filePath As String, ByVal name As String)
            _iD = iD
            _filePath = filePath
            _name = name
        End Sub

        Dim _iD As String
        Dim _filePath As String
        Dim _name As String

        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        Public Property FilePath() As String
            Get
                Return _filePath
            End Get
            Set(ByVal value As String)
                _filePath = value
            End Set
        End Property

        ''' <summary>
        ''' The XPO Key attribute marks ID as the key. False means values are not generated
        ''' automatically, so they come from the constructor or the setter.
        ''' </summary>
        <DevExpress.Xpo.Key(False)> _
        Public Property ID() As String
            Get
                Return _iD
            End Get
            Set(ByVal value As String)
                _iD = value
            End Set
        End Property
    End Class

#End Region

#Region "Methods"


    ''' <summary>
    ''' Shows or Hides Label Selection Ribbon depending on selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RichEditControl_SelectionChanged(sender As Object, e As EventArgs) Handles RichEditControl.SelectionChanged
        ' This allow ribbon control to be updated from non UI thread.
        If RichEditControl.InvokeRequired Then
            ' Off the UI thread, Invoke blocks the caller until the ribbon category's visibility
            ' has been set on the UI thread.
            RichEditControl.Invoke(New showTableToolsRibbonPageCategory(Sub()
                                                                            TableToolsRibbonPageCategory1.Visible = RichEditControl.IsSelectionInTable
                                                                        End Sub))
        Else
            ' On the UI thread the update is still posted with BeginInvoke, so it runs after this
            ' handler returns rather than inline.
            RichEditControl.BeginInvoke(New showTableToolsRibbonPageCategory(Sub()
                                                                                 TableToolsRibbonPageCategory1.Visible = RichEditControl.IsSelectionInTable
                                                                             End Sub))
        End If
    End Sub
    ''' <summary>
    ''' Sets the colour of the snippetcategory column on a row style event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub vwSnippetCategory_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles vwSnippetCategory.RowStyle


        ' Colours each snippet category row from its colour column.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only data rows have non-negative handles. Group and special rows are left with their
        ' default appearance.
        If e.RowHandle >= 0 Then
            ' A DBNull colour cell keeps the default background.
            If Not IsDBNull(view.GetRowCellValue(e.RowHandle, colSnippetCategoryColour)) Then
                ' The cell holds a packed ARGB integer. For example, -65536 is 0xFFFF0000, which
                ' gives opaque red.
                e.Appearance.BackColor = Color.FromArgb(CInt(view.GetRowCellValue(e.RowHandle, colSnippetCategoryColour)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles click event on Snippet docking panel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub pnlSnippets_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles pnlSnippets.CustomButtonClick
        ' Every custom button on the snippet panel reloads the snippet list through the presenter,
        ' since the event args are not inspected.
        presenter.GetSnippetList()
    End Sub

    ''' <summary>
    ''' Gets information when left mouse button is pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstSnippets_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vwSnippets.MouseDown
        ' Prepares a possible drag from the snippet grid.
        Dim view As GridView = TryCast(sender, GridView)
        ' Cleared first, so a press on empty space or with modifier keys cancels any drag left
        ' over from an earlier press.
        downHitInfo = Nothing
        Dim hitInfo As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))
        ' Ctrl, Shift or Alt presses return here, so multi-select clicks never start a drag.
        If Control.ModifierKeys <> Keys.None Then Return
        ' Only a left press on a real row (handle 0 or above) arms the drag.
        If e.Button = MouseButtons.Left AndAlso hitInfo.RowHandle >= 0 Then
            customDragDropTarget = True
            downHitInfo = hitInfo
        End If
    End Sub

    ''' <summary>
    ''' Creates the drag control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub vwSnippets_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vwSnippets.MouseMove
        Dim view As GridView = TryCast(sender, GridView)
        If e.Button = MouseButtons.Left AndAlso Not downHitInfo Is Nothing Then
            ' The dragged data is the SnippetText of the row originally pressed, not necessarily
            ' the focused row. DoDragDrop blocks until the drop ends, and marking the event
            ' handled stops the grid's own processing of this move.
            view.GridControl.DoDragDrop(view.GetRowCellValue(downHitInfo.RowHandle, "SnippetText"), DragDropEffects.Copy)
            DXMouseEventArgs.GetMouseArgs(e).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' insert snippet into viewing area after double click in snippet docking panel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub vwSnippets_DoubleClick(sender As Object, e As EventArgs) Handles vwSnippets.DoubleClick
        ' Reads SnippetText from the focused row, which the double-click has just set. The Object
        ' value is converted to String implicitly.
        Dim smsTrans As String = TryCast(sender, GridView).GetFocusedRowCellValue("SnippetText") 'snippet text
        Try
            ' RTF insertion at the caret is tried first.
            Document.InsertRtfText(Document.CaretPosition, smsTrans)
        Catch ex As Exception
            ' If the RTF insert throws, the text replaces the current selection as plain text, so
            ' any selected text is overwritten rather than kept.
            Document.Replace(Document.Selection, smsTrans)
        End Try
        ' Returns keyboard focus to the editor so typing continues in the document.
        RichEditControl.Focus()
    End Sub

    ''' <summary>
    ''' Save the spellchecker dictionary when closing the form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TemplateEditorDX_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Writes the spell checker's settings to the options file every time the form closes.
        SpellChecker1.SaveToXml(SpellCheckerOptionsFile)
    End Sub

    ''' <summary>
    ''' Handles click event of 'save to client record' ribbon menu button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveToClientRecord_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaveToClientRecord.ItemClick

        ' Saves the current document into the selected client's record.
        FileSaveToClientRecord()
        ' Cleared whatever the save returned, so later saves treat the document as a letter rather
        ' than a template.
        IsTemplate = False
    End Sub
    ''' <summary>
    ''' Handles both doc/template saveas and docsave
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FileSaveToClientRecord() As Boolean
        'check for an already saved file... 
        Dim currFileName As String = RichEditControl.Options.DocumentSaveOptions.CurrentFileName
        ' Three cases are chosen from the current file name. An empty name opens the save form
        ' seeded with the selected template. A path containing the client GUID is already in the
        ' client folder. Any other path is re-saved into the client record. Branches that reach
        ' End Function without a Return yield False, for example cancelling the first dialog, or
        ' an unmodified document already in the client folder.
        If currFileName.Equals(String.Empty) Then
            'no currfilename so show new document form
            Dim frmSave As New LetterSave(ClientGUID, SelectedTemplate, IsTemplate, Nothing) 'this can come back as a word/pdf/text doc
            If frmSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return SaveToClientRecord(frmSave)
            End If

        ElseIf currFileName.Contains(ClientGUID.ToString) Then

            If RichEditControl.Modified Then
                ' Yes overwrites in place, using the format derived from the extension. No reopens
                ' the save form with the current base name so another name can be chosen. Cancel
                ' returns False.
                Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Overwrite existing file?", "File Exists", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case result
                    Case Windows.Forms.DialogResult.Yes
                        RichEditControl.SaveDocument(currFileName, GetDocFormat(currFileName))
                        ' Removes every asterisk from the form caption, which is used here as the
                        ' unsaved-changes marker.
                        Me.Text = Replace(Me.Text, "*", "")
                        Return True
                    Case Windows.Forms.DialogResult.No
                        Dim frmSave As New LetterSave(ClientGUID, Path.GetFileNameWithoutExtension(currFileName), IsTemplate, Nothing)
                        If frmSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Return SaveToClientRecord(frmSave)
                        End If
                    Case Else
                        Return False
                End Select


            End If
        Else

            ' A letter from outside the client folder is saved with its current extension
            ' preselected as the document type.
            If IsTemplate = False Then
                Dim documentType As MPPresenter.ApplicationEnums.DocumentType
                Dim ext As String = My.Computer.FileSystem.GetFileInfo(currFileName).Extension
                ' The extension is compared case-sensitively, unlike in GetDocFormat. For example,
                ' ".DOCX" matches no case, and documentType keeps the enum's default zero value.
                Select Case ext
                    Case ".rtf" : documentType = MPPresenter.ApplicationEnums.DocumentType.RTF
                    Case ".doc" : documentType = MPPresenter.ApplicationEnums.DocumentType.Word97_2003
                    Case ".docx" : documentType = MPPresenter.ApplicationEnums.DocumentType.WordX
                    Case ".pdf" : documentType = MPPresenter.ApplicationEnums.DocumentType.PDF
                    Case ".txt" : documentType = MPPresenter.ApplicationEnums.DocumentType.Text
                End Select

                ' The full file name, extension included, is passed, and the template flag is
                ' fixed to False.
                Dim frmSave As New LetterSave(ClientGUID, My.Computer.FileSystem.GetFileInfo(currFileName).Name, False, documentType)
                If frmSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return SaveToClientRecord(frmSave)
                Else
                    Return False
                End If

            Else
                ' Templates pass only the base name and Nothing for the type, which becomes the
                ' enum's default value.
                Dim frmSave As New LetterSave(ClientGUID, Path.GetFileNameWithoutExtension(currFileName), IsTemplate, Nothing)
                If frmSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return SaveToClientRecord(frmSave)
                Else
                    Return False
                End If
            End If

        End If

    End Function
    ''' <summary>
    ''' Gets the document save format for rich edit control
    ''' </summary>
    ''' <param name="currFileName">Requires the path of the file being saved </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDocFormat(ByVal currFileName As String) As DocumentFormat
        ' Lower-casing makes ".DOCX" map to OpenXml.
        Dim ext As String = My.Computer.FileSystem.GetFileInfo(currFileName).Extension.ToLower
        Select Case ext
            Case ".doc" : Return DocumentFormat.Doc
            ' Undefined is the marker CallFileSaveAs uses to detect PDF output.
            Case ".pdf" : Return DocumentFormat.Undefined
            Case ".docx" : Return DocumentFormat.OpenXml
            Case ".rtf" : Return DocumentFormat.Rtf
            Case ".txt" : Return DocumentFormat.PlainText
            ' Unknown extensions fall back to OpenXml, so "letter.odt" would be written with docx
            ' content.
            Case Else : Return DocumentFormat.OpenXml
        End Select
    End Function
    ''' <summary>
    ''' Handles 'save to computer' ribbon control click event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveToComputer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaveToComputer.ItemClick
        ' Saves to a location the user picks rather than to the client record.
        FileSaveToComputer()

    End Sub
    Public Sub FileSaveToComputer()
        'check for an already saved file... 
        Dim currFileName As String = RichEditControl.Options.DocumentSaveOptions.CurrentFileName
        ' The extension passed on has its dot removed, for example "docx", to match
        ' CallFileSaveAs's filter cases. An upper-case extension such as "RTF" matches none of
        ' them and leaves FilterIndex at its default of 1.
        If currFileName.Equals(String.Empty) Then
            'no currfilename so show saveas form (for computer)
            CallFileSaveAs("", My.MyApplication.MPS.PreferredDocType, My.MyApplication.MPS.DefaultFileSaveLocation)
        ElseIf currFileName.Contains(ClientGUID.ToString) Then
            'file is in client record so show saveas form
            CallFileSaveAs("", My.MyApplication.MPS.PreferredDocType, My.MyApplication.MPS.DefaultFileSaveLocation)
        ElseIf currFileName.Contains(My.Computer.FileSystem.SpecialDirectories.Temp) Then
            'file is unsaved from local datasource - should go to have been to client record - stay in letter editor and save from there.
            CallFileSaveAs(IO.Path.Combine(DocumentManagement.LastUsedFolder, Path.GetFileName(currFileName)), Replace(My.Computer.FileSystem.GetFileInfo(currFileName).Extension, ".", ""), My.MyApplication.MPS.DefaultFileSaveLocation)
        Else
            'file has been saved previously, so give user what was previously saved as a startpoint, but don't overwrite ever.
            CallFileSaveAs(currFileName, Replace(My.Computer.FileSystem.GetFileInfo(currFileName).Extension, ".", ""), My.Computer.FileSystem.GetFileInfo(currFileName).DirectoryName)
        End If
    End Sub
    ''' <summary>
    ''' Handles file save as from ribbon
    ''' </summary>
    ''' <param name="currFileName"></param>
    ''' <param name="defaultExt"></param>
    ''' <param name="initialFolder"></param>
    ''' <remarks></remarks>
    Private Sub CallFileSaveAs(ByVal currFileName As String, ByVal defaultExt As String, ByVal initialFolder As String)

        ' Asks for a target path, saves or exports there, remembers the folder, and reloads the
        ' result into the editor.
        Dim dlg As New SaveFileDialog
        dlg.Title = "Save document..."
        dlg.AddExtension = True
        dlg.FileName = currFileName
        dlg.InitialDirectory = initialFolder
        dlg.DefaultExt = defaultExt
        ' The order of the filter entries fixes the indices 1 to 5 chosen below, so the two must
        ' change together.
        dlg.Filter = "Word Document (*.docx)|*.docx|Word 97-2003 (*.doc)|*.doc|PDF (*.pdf)|*.pdf|Rich Text Format (*.rtf)|*.rtf|Plain Text (*.txt)|*.txt"

        Select Case defaultExt
            Case "docx" : dlg.FilterIndex = 1
            Case "doc" : dlg.FilterIndex = 2
            Case "pdf" : dlg.FilterIndex = 3
            Case "rtf" : dlg.FilterIndex = 4
            Case "txt" : dlg.FilterIndex = 5
        End Select


        If dlg.ShowDialog = DialogResult.OK Then
            If Not String.IsNullOrEmpty(dlg.FileName) Then
                ' Undefined from GetDocFormat identifies a PDF target.
                If GetDocFormat(dlg.FileName) = DocumentFormat.Undefined Then 'pdf
                    'save as docx in the temp folder, then export to pdf
                    RichEditControl.Options.DocumentSaveOptions.CurrentFileName = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, $"{Path.GetFileNameWithoutExtension(dlg.FileName)}.docx")
                    RichEditControl.Options.DocumentSaveOptions.DefaultFileName = ""
                    RichEditControl.SaveDocument(RichEditControl.Options.DocumentSaveOptions.CurrentFileName, DocumentFormat.OpenXml)
                    RichEditControl.ExportToPdf(dlg.FileName)

                    If DevExpress.XtraEditors.XtraMessageBox.Show("Open PDF now?", "Preview", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Process.Start(dlg.FileName)
                    End If
                Else
                    ' Other formats are written directly to the chosen path in the format matching
                    ' its extension.
                    RichEditControl.SaveDocument(dlg.FileName, GetDocFormat(dlg.FileName))
                End If
                ' Records the chosen folder before the reload. For example, saving to
                ' D:\Out\memo.pdf writes temp\memo.docx, exports D:\Out\memo.pdf, stores D:\Out,
                ' and then reloads temp\memo.docx.
                CalteBex.Config.SetRegistryValue("LastUsedFolder", My.Computer.FileSystem.GetFileInfo(dlg.FileName).DirectoryName)

                'load as saved file from file location (confirm that it is not a template is checked
                LoadFileMain(RichEditControl.Options.DocumentSaveOptions.CurrentFileName, False, False)
            End If
        End If
        dlg = Nothing
    End Sub

    ''' <summary>
    ''' Save of any kind to client record
    ''' </summary>
    ''' <param name="fSave">LetterSave object containing saveto, saveas and file extension information</param>
    ''' <returns>Success</returns>
    ''' <remarks></remarks>
    Private Function SaveToClientRecord(ByVal fSave As LetterSave) As Boolean
        Try
            ' The client chosen in the save form replaces the editor's client, which later saves
            ' then use.
            ClientGUID = fSave.ClientGUID
            ' Each client's files live in a folder named after its GUID under local document
            ' storage.
            Dim clientDir As String = IO.Path.Combine(CalteBex.Config.getDocumentStorageLocal, ClientGUID.ToString)
            Dim newFile As String
            ' Avoids a doubled extension. "Report.docx" with ".docx" stays as it is, and "Report"
            ' becomes Report.docx. The check is case-sensitive, so "Report.DOCX" becomes
            ' Report.DOCX.docx.
            If fSave.SaveAsFileName.EndsWith(fSave.DocumentTypeExtension) Then
                newFile = IO.Path.Combine(clientDir, fSave.SaveAsFileName)
            Else
                newFile = IO.Path.Combine(clientDir, $"{fSave.SaveAsFileName}{fSave.DocumentTypeExtension}")
            End If

            'make sure the client directory exists
            If Not My.Computer.FileSystem.DirectoryExists(clientDir) Then
                ' CreateDirectory also creates any missing parent folders.
                My.Computer.FileSystem.CreateDirectory(clientDir)
            End If
            ' PDF output follows a separate path: the docx copy is saved to temp, then the PDF is
            ' exported into the client folder.
            If fSave.DocumentType = MPPresenter.ApplicationEnums.DocumentType.PDF Then
                'Save to tempdir as a docx and export to pdf, record entry with the class obj's properties for the pdf
                RichEditControl.Options.DocumentSaveOptions.CurrentFileName = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, $"{fSave.SaveAsFileName}.docx")
                RichEditControl.Options.DocumentSaveOptions.DefaultFileName = ""
                RichEditControl.SaveDocument(RichEditControl.Options.DocumentSaveOptions.CurrentFileName, DocumentFormat.OpenXml)

                ' Overwriting an existing PDF exports without calling RecordLetterSent. Only a new
                ' PDF is recorded.
                If My.Computer.FileSystem.FileExists(newFile) Then
                    'ask if overwrite and set as filename
                    Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Overwrite existing file?", "File Exists", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case result
                        Case Windows.Forms.DialogResult.Yes
                            RichEditControl.ExportToPdf(newFile)
                        Case Windows.Forms.DialogResult.No
                            ' No restarts with a fresh save form preset to PDF. The recursive
                            ' call's result is returned directly, so the open prompt and reload
                            ' below are left to that call.
                            Dim frmSave As New LetterSave(ClientGUID, New System.IO.FileInfo(newFile).Name, IsTemplate, MPPresenter.ApplicationEnums.DocumentType.PDF)
                            If frmSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Return SaveToClientRecord(frmSave)
                            Else
                                Return False
                            End If
                        Case Else
                            Return False
                    End Select
                Else
                    RichEditControl.ExportToPdf(newFile)
                    RecordLetterSent("pdf", newFile)
                End If

                ' Offered after either successful export.
                If DevExpress.XtraEditors.XtraMessageBox.Show("Open PDF now?", "Preview", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Process.Start(newFile)
                End If
            Else
                ' The overwrite question is asked only when the editor's current file is already
                ' this target. A different existing file at newFile is overwritten without asking.
                If RichEditControl.Options.DocumentSaveOptions.CurrentFileName = newFile Then
                    'file exists
                    'ask if overwrite and set as filename
                    Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Overwrite existing file?", "File Exists", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case result
                        Case Windows.Forms.DialogResult.Yes
                            RichEditControl.Options.DocumentSaveOptions.CurrentFileName = newFile
                            RichEditControl.Options.DocumentSaveOptions.DefaultFileName = ""
                            ' Yes saves in the format the save form reports for the chosen type.
                            RichEditControl.SaveDocument(newFile, fSave.DXDocFormat)
                        Case Windows.Forms.DialogResult.No
                            Dim frmSave As New LetterSave(ClientGUID, New System.IO.FileInfo(newFile).Name, IsTemplate, fSave.DocumentType)
                            If frmSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Return SaveToClientRecord(frmSave)
                            Else
                                Return False
                            End If
                        Case Else
                            Return False
                    End Select
                Else
                    'Save and Record
                    RichEditControl.Options.DocumentSaveOptions.CurrentFileName = newFile
                    RichEditControl.Options.DocumentSaveOptions.DefaultFileName = ""
                    RichEditControl.SaveDocument(newFile, fSave.DXDocFormat)
                    ' The type argument here keeps its leading dot, for example ".docx", whereas
                    ' the PDF branch passes "pdf".
                    RecordLetterSent(Path.GetExtension(newFile), newFile)
                End If
            End If


            ' Reloads from the current file name, which is the temp docx after a PDF save and
            ' newFile otherwise.
            LoadFileMain(RichEditControl.Options.DocumentSaveOptions.CurrentFileName, False, False)
            Return True
        Catch ex As System.Exception
            ' Any exception during the save ends in False with no message shown, so callers see
            ' only that the save failed.
            Return False
        End Try


    End Function

#End Region

End Class
End Namespace
