' Backs the rich-text letter and template editor form, built on the DevExpress RichEditControl,
' which fills parenthesised placeholder tokens with client, appointment, referrer and list data
' before printing. The constructors set up page units, the ribbon, the spell checker and custom
' command and mouse services, and the overloads chain so a template, client and appointment can be
' preset. PreparePrinting requires a selected client, asks the presenter for the letter data, then
' calls MergeDoc. MergeDoc runs each Process routine over the document and returns a PrintDocument
' sized from the first section. The shared state is the presenter, the client and appointment
' GUIDs and the XPO session.
Imports System.IO
Imports vellaLix.Dialogs
Imports vellaLix.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraWizard
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraRichEdit.SpellChecker
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraSpellChecker.Native
Imports System.IO.Path
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports System.Windows.Forms.MessageBox
Imports DevExpress.Office

Namespace vellaLix.UI
Partial Public Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.ITemplateEditorTX

    Friend WithEvents vwSnippets As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSnippetGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetCategoryGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetCategoryDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetCategoryColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpcSnippets As DevExpress.Xpo.XPCollection

#Region " Private Properties "

    ''' <summary>
    ''' The unit of work is bound to the default XPO data layer; Load uses it to look up the
    ''' selected Client for permission checks.
    ''' </summary>
    Private _session As New DevExpress.Xpo.UnitOfWork(XpoDefault.DataLayer)
    Private selectedTemplatePath As String = String.Empty
    ''' <summary>
    ''' Both start at 1, so the first row and first column are counted from one rather than zero.
    ''' </summary>
    Public firstRow As Integer = 1
    Public firstCol As Integer = 1
    Private frmLabelSetup As New LabelSetupForm
    Private frmInsertLabelClientList As New InsertLabelSelectionList   'NB: This only works if Not initialized Private
    Private frmLabelInitialize As New InitLabelMerge

    Public IsTemplate As Boolean = False 'this is set when a template is loaded
    Public AlreadySaved As Boolean = False 'this is set to True if the Letter was already saved as a Letter record, and we never need prompt for resaving

    Private FromSaveTemplate As Boolean = False 'this is set to True if it is running from the SaveTemplate here

    Private p As Point = point.Empty
    Private mRibbonTabSizeGrip As Boolean

    Private LetterEmailReferredBy As String
    Private LetterEmailPatientEmail As String

    ''' <summary>
    ''' Spell checker options persist per user in the application data folder; Load restores them
    ''' from this file.
    ''' </summary>
    Private SpellCheckerOptionsFile As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "SpellCheckOptions.xml")

    Private options As SearchOptions = SearchOptions.None

    Private labelMergingStarted As Boolean = False

#End Region

    Private _pageCount As Integer
    Private _pageIndex As Integer

    Public Property EditorPresenter() As MPPresenter.TemplateEditorDXPresenter
        Get
            Return presenter
        End Get
        Set(ByVal value As MPPresenter.TemplateEditorDXPresenter)
            presenter = value
        End Set
    End Property

    Public Property Session() As DevExpress.Xpo.UnitOfWork
        Get
            Return _session
        End Get
        Set(ByVal value As DevExpress.Xpo.UnitOfWork)
            _session = value
        End Set
    End Property

    Public Property PageCount() As Integer
        Get
            Return _pageCount
        End Get
        Set(ByVal value As Integer)
            _pageCount = value
        End Set
    End Property

    Public Property PageIndex() As Integer
        Get
            Return _pageIndex
        End Get
        Set(ByVal value As Integer)
            _pageIndex = value
        End Set
    End Property

#Region "Constructors"
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Ctrl+S saves without any prompt; returning True marks the key as handled so the base
        ' form does not also process it.
        If keyData = (Keys.S Or Keys.Control) Then
            MainForm.ShowNewWaitDialog("Saving...")
            SaveDocumentWithVerification(False, False)
            MainForm.HideNewWaitDialog()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Public Sub New()

        'This sets the wait dialog for the template editor
        MainForm.ShowNewWaitDialog("Loading...")

        Me.InitializeComponent()
        ' Units are switched to Document while the layout view is built, then switched to
        ' Centimeter further down so the page size can be given in centimetres.
        Me.RichEditControl.Document.Sections(0).Page.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.RichEditControl.Unit = DevExpress.Office.DocumentUnit.Document
        Me.RichEditControl.Document.Unit = DevExpress.Office.DocumentUnit.Document

        ' This takes the main form's ribbon; a copy of its label group is added to the local label
        ' page below.
        mainRibbon = DirectCast(My.Application.OpenForms("MainForm"), MainForm).RibbonControl1

        If mainRibbon.GetGroupByName("RibbonPageGroup8") IsNot Nothing Then

            Dim ribbonPageGroup As RibbonPageGroup = mainRibbon.GetGroupByName("RibbonPageGroup8")
            ' A clone is added so the main ribbon keeps its own group rather than moving it into
            ' this page.
            pgeLabel.Groups.Add(DirectCast(ribbonPageGroup.Clone(), RibbonPageGroup))

        End If

        ' The spell checker is registered for RichEditControl so it knows how to check this editor
        ' type.
        SpellCheckTextControllersManager.Default.RegisterClass(GetType(RichEditControl), GetType(RichEditSpellCheckController))


        AddHandler RichEditControl.PopupMenuShowing, AddressOf RichEditControl_PopupMenuShowing
        ' This runs before InitialiseEditorControl, so the custom command factory is already in
        ' place when the presenter is created.
        ReplaceRichEditCommandFactoryService(Me.RichEditControl)

        InitialiseEditorControl()

        Me.RichEditControl.ActiveViewType = RichEditViewType.PrintLayout
        Me.RichEditControl.LayoutUnit = DocumentLayoutUnit.Document

        'the following sets the label ribbon tabl to the active ribbon tab
        'make sure you have actived the print layout view first.
        MainForm.MainFormRibbonControl.SelectedPage = MainForm.MainFormRibbonControl.TotalPageCategory.GetVisiblePages()(0)
        ' Print layout must already be active for the current page index and page count to be read
        ' from PrintLayoutView.
        PageIndex = Me.RichEditControl.Views.PrintLayoutView.CurrentPageIndex

        Me.RichEditControl.Document.Unit = DevExpress.Office.DocumentUnit.Centimeter
        Me.RichEditControl.Unit = DevExpress.Office.DocumentUnit.Centimeter

        PageCount = Me.RichEditControl.Views.PrintLayoutView.PageCount

        ' With Centimeter units in effect, 21.0 by 29.7 gives a portrait A4 page.
        Me.RichEditControl.Document.Sections(0).Page.Width = 21.0F
        Me.RichEditControl.Document.Sections(0).Page.Height = 29.7F
        AddHandler Me.RichEditControl.Views.PrintLayoutView.PageCountChanged, AddressOf PrintLayoutView_PageCountChanged

        ' The table and header/footer contextual ribbon categories start hidden.
        Me.TableToolsRibbonPageCategory1.Visible = False
        Me.HeaderFooterToolsRibbonPageCategory1.Visible = False

        'This removes the wait dialog for the template editor
        vellaLix.UI.MainForm.HideNewWaitDialog()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Each component is removed from the container before it is disposed, so
        ' components.Dispose no longer disposes them itself.
        If disposing AndAlso components IsNot Nothing Then
            Dim componentList As System.ComponentModel.ComponentCollection = components.Components
            For Each component As System.ComponentModel.IComponent In componentList
                components.Remove(component)
            Next
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub ReplaceRichEditCommandFactoryService(ByVal editorControl As DevExpress.XtraRichEdit.RichEditControl)
        Dim existingService As IRichEditCommandFactoryService = editorControl.GetService(Of IRichEditCommandFactoryService)()
        ' The existing factory is wrapped, not discarded, so the custom factory receives both
        ' delegates: the save prompt after printing and the selected-client check. If no factory
        ' is registered, nothing changes.
        If existingService IsNot Nothing Then
            editorControl.RemoveService(GetType(IRichEditCommandFactoryService))
            editorControl.AddService(GetType(IRichEditCommandFactoryService), New CustomRichEditCommandFactoryService(editorControl, existingService, New SaveAfterPrint(AddressOf DoSavePromptAfterPrint), New CheckedClientSelection(AddressOf HasSelectedClient)))
        End If
    End Sub

    Public Sub New(ByVal LetterTemplate As String)
        ' The base constructor shows the wait dialog; loading the template happens after all
        ' editor setup.
        Me.New()
        Me.LoadTemplate(LetterTemplate, True, False)

        'This removes the wait dialog for the template editor
        MainForm.HideNewWaitDialog()
    End Sub

    Public Sub New(ByVal LetterTemplate As String, ByVal SelectedClientGUID As Guid)
        ' Chains to the template overload, then presets the client in both the field and the
        ' drop-down.
        Me.New(LetterTemplate)
        Me.ClientGUID = SelectedClientGUID
        Me.ddClientsContainer.EditValue = SelectedClientGUID
        'This removes the wait dialog for the template editor
        vellaLix.UI.MainForm.HideNewWaitDialog()
    End Sub

    Public Sub New(ByVal LetterTemplate As String, ByVal SelectedClientGUID As Guid, ByVal SelectedAppointmentGUID As Guid)
        ' Chains through the client overload, so the template and client are set before the
        ' appointment.
        Me.New(LetterTemplate, SelectedClientGUID)
        Me.AppointmentGUID = SelectedAppointmentGUID
        Me.ddAppointmentsContainer.EditValue = Me._appointmentGUID
        'This removes the wait dialog for the template editor
        vellaLix.UI.MainForm.HideNewWaitDialog()
    End Sub

#End Region

    Public Property ClientList() As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) _
        Implements MPPresenter.ITemplateEditorTX.ClientList
        Set(ByVal value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            With ddClients
                .ValueMember = "ClientGUID"
                .ShowHeader = False
                ' The MPS name-order setting chooses which name column is displayed and shown; the
                ' other is hidden, and the list is sorted on the first column.
                If My.Application.MPS.ClientNameLastFirst Then
                    .DisplayMember = "ClientLastFirstName"
                    .Columns("ClientFirstLastName").Visible = False
                    .Columns("ClientLastFirstName").Visible = True
                Else
                    .DisplayMember = "ClientFirstLastName"
                    .Columns("ClientLastFirstName").Visible = False
                    .Columns("ClientFirstLastName").Visible = True
                End If

                .DataSource = value
                .SortColumnIndex = 0
            End With
        End Set
        Get
            Return TryCast(ddClients.DataSource, XPView)
        End Get
    End Property
    Private Sub InitialiseEditorControl()

        ' The presenter receives this form as its view, so it must be created before any presenter
        ' call.
        Me.presenter = New MPPresenter.TemplateEditorDXPresenter(Me)
        MyBase.MdiParent = My.Application.OpenForms("MainForm")
        LoadDictionaries()

    End Sub

    Private Sub PrintLayoutView_PageCountChanged(sender As Object, e As EventArgs)
    End Sub

    Private Function GetTotalPages() As Integer
        ' The page count is read from the print layout view, which the constructor makes active.
        Return CType(Me.RichEditControl.Views.PrintLayoutView, PageBasedRichEditView).PageCount
    End Function

    Private Function MergeDoc() As System.Drawing.Printing.PrintDocument
        Dim printDoc As New System.Drawing.Printing.PrintDocument()

        Try
            MainForm.ShowNewWaitDialog("Merging data.... please wait...")
            ' BeginUpdate suspends redrawing while the many replacements run; EndUpdate near the
            ' end resumes it.
            Me.RichEditControl.BeginUpdate()

            printDoc.PrinterSettings.FromPage = 0
            ' The print range runs from page 0 to the current total page count of the layout.
            printDoc.PrinterSettings.ToPage = GetTotalPages()

            ' The referrer, client fields, gender and friendly ID are filled only when at least
            ' one client record was loaded; the first record is used.
            If _clientData.Count > 0 Then  'Note: data is only added if there is a client selected
                ProcessReferredByClientID(CType(_clientData(0), Client).ReferredByClient)
                ProcessDataCollection(_clientData, _clientItems)

                If Not IsNothing(CType(_clientData(0), Client).GetMemberValue("Gender")) Then
                    ProcessGenderExpanded(CStr(CType(_clientData(0), Client).GetMemberValue("Gender")))
                End If

                ProcessFriendlyClientID(ClientGUID)

            End If

            ' Email, phone, address and history tokens are processed whether or not a client
            ' record was found.
            ProcessDataTableNEW(_clientEmailData, _clientEmailItems)
            ProcessDataTableNEW(_clientPhoneData, _clientPhoneItems)
            ProcessDataTableNEW(_clientAddressData, Me._clientAddressItems)

            ProcessDataCollection(_clientHistoryData, _clientHistoryItems)

            If Not _appointmentData Is Nothing Then
                ProcessDataTableNEW(_appointmentData, _appointmentItems)
                ' Without rows or with a null AppointmentDate, Date.MinValue is passed so the day
                ' tokens are still handled.
                If _appointmentData.Rows.Count > 0 AndAlso Not _appointmentData.Rows(0)("AppointmentDate") Is DBNull.Value Then
                    Dim strdateday As Date = CType(_appointmentData.Rows(0)("AppointmentDate"), Date)
                    ProcessAppointmentDateDay(strdateday)
                Else
                    ProcessAppointmentDateDay(Date.MinValue)
                End If

                ' Consultation tokens are processed only when appointment data exists.
                ProcessDataTableNEW(_consultationData, Me._consultationItems)
            End If

            ProcessDataTableNEW(_referrerData, _referrerItems)

            ProcessCommonFields()

            ' Each list token is replaced with that client list, or with a No … Selected message
            ' when the list is empty.
            ProcessClientData("MedicalConditionsAll")
            ProcessClientData("MedicationsAll")
            ProcessClientData("Supplements")
            ProcessClientData("MedicalConditionsCurrent")
            ProcessClientData("MedicationsCurrent")

            ProcessBenefitType()

            'refresh the paper size variable
            If Me.Document.Sections(0).Page.Width > Me.Document.Sections(0).Page.Height Then
                printDoc.DefaultPageSettings.Landscape = True
            Else
                printDoc.DefaultPageSettings.Landscape = False
            End If

            printDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("new size", CInt(Me.Document.Sections(0).Page.Width), CInt(Me.Document.Sections(0).Page.Height))
            printDoc.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(1, 1, 1, 1)

            Me.RichEditControl.EndUpdate()

        Catch ex As Exception
            ' Errors show the message and stack trace; the wait dialog is closed in Finally and
            ' printDoc is still returned.
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Error merging data {0}{1}{0}{2}", vbNewLine, ex.Message, ex.StackTrace), "Merge letter data", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try

        Return printDoc

    End Function

    Private Sub ProcessReferredByClientID(referredByClient As Guid)

        'referred by client - id or empty
        If Not IsNothing(referredByClient) _
            AndAlso Not referredByClient.Equals(Guid.Empty) Then
            Dim clientName = presenter.GetClientReferrerName(referredByClient)

            ProcessCommonFields_Sub("Referred By Client", clientName)
        Else
            ProcessCommonFields_Sub("Referred By Client", "")
        End If
    End Sub

    Private Sub ProcessBenefitType()
        Dim bentype As String = ""

        Dim cPos As Integer
        ' The search covers only the text from the start of the document up to the selection
        ' start.
        cPos = Me.Document.Selection.Start.ToInt
        Dim cStartPos As Integer = 0
        Dim sRange As DocumentRange
        sRange = Me.Document.CreateRange(cStartPos, cPos)
        Dim cResult As ISearchResult
        cResult = Me.Document.StartSearch("(BenefitType)", SearchOptions.WholeWord, SearchDirection.Forward, sRange)
        ' Only when a match exists in that range is ReplaceAll run over the whole document, using
        ' the presenter's benefit type, or No Benefit Type Selected when it is an empty string.
        If Not cResult.CurrentResult Is Nothing Then
            'replace the field with the values
            Dim tpebenfitType As String = presenter.GetBenefitType
            If tpebenfitType.Length = 0 Then
                bentype = "No Benefit Type Selected"
            Else
                bentype = tpebenfitType
            End If
            Me.Document.ReplaceAll("(BenefitType)", bentype, SearchOptions.WholeWord)
        End If
    End Sub

    Private Sub ProcessClientData(TableName As String)

        ' The token is the presenter's split form of the table name in parentheses, searched as a
        ' whole word.
        Dim sCurrent As String = "(" & presenter.SplitCamelCase(TableName) & ")"


        Dim cPos As Integer
        ' The range spans the whole document text.
        cPos = Me.Document.Text.Length

        Dim cStartPos As Integer = 0
        Dim sRange As DocumentRange
        sRange = Me.Document.CreateRange(cStartPos, cPos)
        Dim rslt As ISearchResult
        rslt = Me.Document.StartSearch(sCurrent, SearchOptions.WholeWord, SearchDirection.Forward, sRange)

        If Not rslt Is Nothing Then
            ' For each match, the list is fetched again from the presenter and only that match is
            ' replaced.
            Do While rslt.FindNext

                Dim view As XPView = Nothing

                Select Case TableName
                    Case "MedicalConditionsAll"
                        view = presenter.GetClientMedicalConditions()
                    Case "MedicationsAll"
                        view = presenter.GetClientMedications()
                    Case "Supplements"
                        view = presenter.GetClientSupplements()
                    Case "MedicalConditionsCurrent"
                        view = presenter.GetClientMedicalConditionsCurrent()
                    Case "MedicationsCurrent"
                        view = presenter.GetClientMedicationsCurrent()
                    ' An unrecognised table name stops processing without replacing anything.
                    Case Else
                        Return
                End Select

                If view.Count = 0 Then

                    ' An empty list turns the token into, for example, No followed by the split
                    ' table name and Selected.
                    Me.Document.Replace(rslt.CurrentResult, String.Format("No {0} Selected", presenter.SplitCamelCase(TableName)))

                Else
                    Dim dataListClass As LetterEditorDataListCommaDelimited
                    ' The helper receives the found range and the editor, and CreateTable builds
                    ' the comma-delimited text that replaces the token.
                    dataListClass = New LetterEditorDataListCommaDelimited(presenter.SplitCamelCase(TableName), Me.RichEditControl, view, rslt.CurrentResult)

                    Me.Document.Replace(rslt.CurrentResult, dataListClass.CreateTable())

                End If

            Loop

        End If

    End Sub

    ''' <summary>
    ''' Records the sending of the letter in the history table
    ''' </summary>
    Protected Function RecordLetterSent(ByVal documentType As String, ByVal FileName As String) As String
        ' Without a client nothing is recorded and an empty key is returned; otherwise the
        ' presenter's returned key is passed back.
        If ClientGUID = Nothing OrElse ClientGUID = Guid.Empty Then
            Return String.Empty
        End If

        Dim sessionKey = presenter.RecordLetterSent(ClientGUID, FileName, documentType)

        Return sessionKey

    End Function

    Private Sub PreparePrinting(ByRef PrintDoc As System.Drawing.Printing.PrintDocument, ByRef shouldReturn As Boolean)
        ' Callers must check shouldReturn: when it is True, no client is selected and PrintDoc is
        ' left untouched.
        shouldReturn = False
        If ClientGUID = Guid.Empty Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Client before continuing", "Client not selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            shouldReturn = True
            Return
        End If

        ' Letter data is requested from the presenter before MergeDoc reads the client,
        ' appointment and referrer fields.
        presenter.GetLetterData()
        PrintDoc = MergeDoc()
    End Sub

#Region "Methods For accessing the data for merging"

    Private _appointmentGUID As Guid

    Public Property AppointmentGUID() As System.Guid Implements MPPresenter.ITemplateEditorTX.AppointmentGUID
        Get

            Return _appointmentGUID
        End Get
        Set(ByVal value As System.Guid)
            _appointmentGUID = value
        End Set
    End Property
    '---- sets the source data combo but are not executed until the Date is selected ---


    Private _letterDataSource As String

    Public Property LetterDataSource() As String
        Set(ByVal Value As String)
            _letterDataSource = Value
        End Set
        Get
            Return _letterDataSource
        End Get
    End Property

#End Region

    Private Sub LoadEditorDictionaries()
        ' Each toggle keeps its original glyph in Tag so it can be restored later; both toggles
        ' start switched on.
        SpellChecker1.UseSharedDictionaries = True

        'Keep a copy of the original Glyph
        bciCheckAsTyped.Tag = bciCheckAsTyped.Glyph
        bciShowTheBorders.Tag = bciShowTheBorders.Glyph

        'set to always switch on
        bciCheckAsTyped.Checked = True
        bciShowTheBorders.Checked = True

        'set this so the spelling works 
        SpellChecker1.SpellCheckMode = SpellCheckMode.AsYouType
        SpellChecker1.ParentContainer = Me
        SpellChecker1.Culture = New CultureInfo("en-AU")
        SpellChecker1.OptionsSpelling.CheckSelectedTextFirst = DefaultBoolean.True
        SpellChecker1.SpellingFormType = SpellingFormType.Outlook
        SpellChecker1.CheckAsYouTypeOptions.CheckControlsInParentContainer = True
        SpellChecker1.CheckAsYouTypeOptions.ShowSpellCheckForm = True
        SpellChecker1.CheckAsYouTypeOptions.UnderlineStyle = DevExpress.XtraSpellChecker.UnderlineStyle.WavyLine

    End Sub

    Private Sub TemplateEditorDX_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The label page stays hidden until a label operation needs it.
        pgeLabel.Visible = False 'Looks like you have to hide it until needed

        Dim service As DevExpress.Services.IMouseHandlerService = DirectCast(Me.RichEditControl.GetService(GetType(DevExpress.Services.IMouseHandlerService)), DevExpress.Services.IMouseHandlerService)
        ' The existing mouse handler is wrapped by the custom handler and swapped in; if none is
        ' registered, the default stays.
        If service IsNot Nothing Then
            newMouseHandler = New LetterEditorCustomMouseHandlerService(Me.RichEditControl, service, False)
            Me.RichEditControl.RemoveService(GetType(DevExpress.Services.IMouseHandlerService))
            Me.RichEditControl.AddService(GetType(DevExpress.Services.IMouseHandlerService), newMouseHandler)

        End If

        btnEmail.Enabled = True 'usually enabled - will be disabled in Letter Editor
        btnEmailAsAttachment.Enabled = True  'normally disabled
        btnEmailAsAttachment.Visibility = BarItemVisibility.Always   'normally invisible
        ' Secure sending is disabled only when none of the three MPS integration flags is set.
        If My.Application.MPS.ReferralNetActive = False AndAlso My.Application.MPS.ArgusActive = False AndAlso My.Application.MPS.VelviTiaActive = False Then
            btnSendSecurely.Enabled = False
        End If

        ' With a client, merging is allowed by the general mail merge permission or by access to
        ' both that client's history and consultation details. Without a client, only the general
        ' permission counts.
        If ClientGUID <> Nothing Then
            Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("ClientGUID = ?", ClientGUID)
            Dim SelectedClient As Client = CType(_session.FindObject(GetType(Client), criteria), Client)

            'Mail Merge Access
            btnMerge.Enabled = PermissionsManager.HasPermission(Permission.CanUseMailMerge) Or (PermissionsManager.CanAccessClientHistoryDetails(SelectedClient) AndAlso PermissionsManager.CanAccessClientConsultationDetails(SelectedClient))

        Else
            btnMerge.Enabled = PermissionsManager.HasPermission(Permission.CanUseMailMerge)
        End If

        LoadEditorDictionaries()

        ' A file that fails to restore is deleted, so the next load starts with the default spell
        ' check options.
        If File.Exists(SpellCheckerOptionsFile) Then
            Try
                SpellChecker1.RestoreFromXML(SpellCheckerOptionsFile)
            Catch
                My.Computer.FileSystem.DeleteFile(SpellCheckerOptionsFile)
            End Try
        End If

        ' The handler is attached only at the end of Load, so template selector changes made
        ' before then do not raise it.
        AddHandler ddTemplatesContainer.EditValueChanged, AddressOf ddTemplatesContainer_EditValueChanged

    End Sub

    Private Sub CreateBlankTemplateFile(DocumentFile As String)

        ' The new blank document is saved as OpenXml beside the given path under the same base
        ' name, so Letter.rtf becomes Letter.docx in the same folder.
        RichEditControl.CreateNewDocument(False)
        RichEditControl.SaveDocument(Combine(GetDirectoryName(DocumentFile), GetFileNameWithoutExtension(DocumentFile) & ".docx"), DevExpress.XtraRichEdit.DocumentFormat.OpenXml)

    End Sub

    Public Sub LoadFileMain(filename As String, IsTemplate As Boolean, RequireSavePrompt As Boolean)
        ' This overload passes False for the fourth argument of the longer overload.
        LoadFileMain(filename, IsTemplate, RequireSavePrompt, False)
    End Sub

End Class

End Namespace
