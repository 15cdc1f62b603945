' A user control for editing invoice options: template folders and files, the practice logo, the
' watermark, the statement template and location, and numbering and price-editing switches. Path
' and text settings are read from and written to the shared My.MyApplication.MPS object by
' LoadSettings and SaveSettings, and ApplyChanges calls SaveSettings. The boolean switches are
' assigned through the IOptions_Invoices properties, which detach their checkbox handlers while
' they update the control. User clicks flow through those handlers to the presenter. Permission
' 5008 gates the next-number buttons and the price-editing checkbox.
Imports vellaLix.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.ComponentModel
Imports MPPresenter
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class Options_Invoices
    Implements MPPresenter.IOptionsBase, MPPresenter.IOptions_Invoices

#Region "Property Declarations"

    ''' <summary>
    ''' Created only outside design mode, so every handler that forwards to it first checks it for
    ''' Nothing.
    ''' </summary>
    Private presenter As Options_InvoicesPresenter
    ''' <summary>
    ''' Owning options view; UpdateNextID clears its TopMost flag before opening the ID updater.
    ''' </summary>
    Private _parent As OptionsView
    ''' <summary>
    ''' Folder that LoadInvoiceTemplates scans for report templates; it falls back to an
    ''' InvoiceTemplates subfolder of the general template location.
    ''' </summary>
    Private TemplateLocation As String
    Event EditReceipt()
    ''' <summary>
    ''' Backing fields for the switches. Each is kept in step with its checkbox by the matching
    ''' property setter and change handler.
    ''' </summary>
    Dim _allowInvoicePriceEditing As Boolean
    Dim _invoiceNumberingPerLocation As Boolean
    Dim _allowMultipleCLientsPerInvoice As Boolean
    Dim _confirmInvoicePrintedOK As Boolean

    ''' <summary>
    ''' Holds no local state; it reads and writes InvoiceFile on the shared settings directly.
    ''' </summary>
    Public Property SelectedInvoice() As String
        Get
            Return My.MyApplication.MPS.InvoiceFile
        End Get
        Set(ByVal Value As String)
            My.MyApplication.MPS.InvoiceFile = Value
        End Set
    End Property

#End Region


#Region "Methods"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order matters: the presenter exists before any handler can forward to it, permissions
    ''' disable controls before the user sees them, and templates are listed last.
    ''' </summary>
    Public Sub New(ByVal InvoiceOPtionsParent As OptionsView)
        InitializeComponent()
        If Not Me.DesignMode Then
            _parent = InvoiceOPtionsParent
            Me.presenter = New vellaLix.MPPresenter.Options_InvoicesPresenter(Me)

            SetPermissions()
            ' These handlers are attached in code, so they are wired only outside design mode. The
            ' Changing handler can veto a click before the Changed handler forwards it.
            AddHandler chkAllowInvoicePriceEditing.EditValueChanged, AddressOf chkAllowInvoicePriceEditing_EditValueChanged
            AddHandler chkAllowInvoicePriceEditing.EditValueChanging, AddressOf chkAllowInvoicePriceEditing_EditValueChanging

            LoadInvoiceTemplates()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other switch setters, this one leaves the checkbox handler attached, so setting
    ''' EditValue runs EditValueChanged, which re-reads Checked and forwards that value to the
    ''' presenter.
    ''' </summary>
    Public Property AllowInvoicePriceEditing() As Boolean Implements IOptions_Invoices.AllowInvoicePriceEditing
        Get
            Return _allowInvoicePriceEditing
        End Get
        Set(ByVal Value As Boolean)
            _allowInvoicePriceEditing = Value
            chkAllowInvoicePriceEditing.EditValue = Value
        End Set
    End Property


    ''' <summary>
    ''' The handler checks permission 5008 again even though SetPermissions already disabled the
    ''' button without it.
    ''' </summary>
    Private Sub btnChangePaymentNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePaymentNo.Click
        If PermissionsManager.HasPermission(5008) Then
            UpdateNextID(TransactionType.Payment)
        End If
    End Sub

    Private Sub chkWatermark_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWatermark.CheckedChanged
        txtWatermark.Enabled = chkWatermark.Checked
    End Sub

    ''' <summary>
    ''' If the stored template folder is empty, a default is derived and written back to the
    ''' settings before scanning. Matching files are appended to both invoice dropdowns, and nothing
    ''' is cleared first.
    ''' </summary>
    Public Sub LoadInvoiceTemplates() Implements IOptions_Invoices.LoadInvoiceTemplates
        Dim files() As String
        TemplateLocation = My.MyApplication.MPS.InvoiceTemplateLocation

        If TemplateLocation.Equals(String.Empty) Then
            TemplateLocation = Path.Combine(My.MyApplication.MPS.TemplateLocation, "InvoiceTemplates")
            My.MyApplication.MPS.InvoiceTemplateLocation = TemplateLocation
        End If

        If Directory.Exists(TemplateLocation) Then
            ddStandardInvoice.Properties.BeginUpdate()
            ddThirdPartyInvoice.Properties.BeginUpdate()
            ' GetFiles returns rooted paths, so Path.Combine below returns thisFile unchanged.
            files = Directory.GetFiles(TemplateLocation)

            For Each thisFile In files
                ' The test is a case-sensitive suffix check with no dot. "std.repx" is listed, but
                ' "STD.REPX" is skipped.
                If thisFile.EndsWith("repx") Then
                    ddStandardInvoice.Properties.Items.Add(Path.Combine(TemplateLocation, thisFile))
                    ddThirdPartyInvoice.Properties.Items.Add(Path.Combine(TemplateLocation, thisFile))
                End If
            Next

            ddStandardInvoice.Properties.EndUpdate()
            ddThirdPartyInvoice.Properties.EndUpdate()
        End If
    End Sub

    Private Sub btnUpdateInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeInvoiceNo.Click
        If PermissionsManager.HasPermission(5008) Then
            UpdateNextID(TransactionType.Invoice)
        End If
    End Sub

    ''' <summary>
    ''' The location key chooses which numbering sequence to change. The text "&lt;All&gt;" passes
    ''' -1. Any other text is mapped back to its ID; for example, "North" bound to ID 3 gives
    ''' ProcessNewID(type, 3). The first row built in Locations also has key -1.
    ''' </summary>
    Private Sub UpdateNextID(ByVal TransactionType As TransactionType)
        _parent.TopMost = False
        Dim IDUpdater As New GeneralLedgerNextIDUpdater
        If ddLocation.Text = "<All>" Then
            IDUpdater.ProcessNewID(TransactionType, -1)
        Else
            IDUpdater.ProcessNewID(TransactionType, CInt(ddLocation.Properties.GetKeyValueByDisplayText(ddLocation.Text)))
        End If
    End Sub

    ''' <summary>
    ''' Only the text box is updated here; the path is stored when SaveSettings runs.
    ''' </summary>
    Private Sub txtPracticeLogo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPracticeLogo.ButtonClick
        Dim dialog As New OpenFileDialog

        dialog.InitialDirectory = My.MyApplication.MPS.InvoiceTemplateLocation
        dialog.Multiselect = False
        dialog.DefaultExt = "jpg"
        dialog.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.PNG;*.GIF)|*.BMP;*.JPG;*.JPEG;*.PNG;*.GIF|All files (*.*)|*.* "
        dialog.Title = "Please select your logo file..."
        dialog.SupportMultiDottedExtensions = False
        dialog.ShowReadOnly = False
        dialog.ShowHelp = False

        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPracticeLogo.Text = dialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Unlike the logo picker, this writes PaymentTemplate to the settings immediately as well as
    ''' showing it.
    ''' </summary>
    Private Sub txtPaymentTemplate_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnPaymentTemplate.ButtonClick
        Dim dialog As New OpenFileDialog

        dialog.InitialDirectory = My.MyApplication.MPS.InvoiceTemplateLocation
        dialog.Multiselect = False
        dialog.DefaultExt = "repx"
        dialog.Filter = "Template Files(*.repx)|*.repx"
        dialog.Title = "Please select your Payment Template..."
        dialog.SupportMultiDottedExtensions = False
        dialog.ShowReadOnly = False
        dialog.ShowHelp = False

        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnPaymentTemplate.Text = dialog.FileName
            My.MyApplication.MPS.PaymentTemplate = dialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' The handler is detached because chkUseDiffInvNosPerLocation_CheckedChanged toggles the field
    ''' rather than reading the box. If it ran here, assigning True would flip the field straight
    ''' back to False. ddLocation is not re-enabled here; the Load handler syncs it.
    ''' </summary>
    Public Property InvoiceNumberingPerLocation() As Boolean Implements IOptions_Invoices.InvoiceNumberingPerLocation
        Get
            Return _invoiceNumberingPerLocation
        End Get
        Set(ByVal Value As Boolean)
            _invoiceNumberingPerLocation = Value
            RemoveHandler chkUseDiffInvNosPerLocation.CheckedChanged, AddressOf chkUseDiffInvNosPerLocation_CheckedChanged
            chkUseDiffInvNosPerLocation.Checked = Value
            AddHandler chkUseDiffInvNosPerLocation.CheckedChanged, AddressOf chkUseDiffInvNosPerLocation_CheckedChanged
        End Set
    End Property

    ''' <summary>
    ''' The handler is detached so that a value set from outside is not sent straight back to the
    ''' presenter.
    ''' </summary>
    Public Property AllowMultipleClientsPerInvoice() As Boolean Implements IOptions_Invoices.AllowMultipleClientsPerInvoice
        Get
            Return _allowMultipleCLientsPerInvoice
        End Get
        Set(ByVal Value As Boolean)
            _allowMultipleCLientsPerInvoice = Value
            RemoveHandler chkMultipleClientsPerThirdPartyInvoice.CheckedChanged, AddressOf chkMultipleClientsPerThirdPartyInvoice_CheckedChanged
            chkMultipleClientsPerThirdPartyInvoice.Checked = Value
            AddHandler chkMultipleClientsPerThirdPartyInvoice.CheckedChanged, AddressOf chkMultipleClientsPerThirdPartyInvoice_CheckedChanged
        End Set
    End Property

    Private Sub chkMultipleClientsPerThirdPartyInvoice_CheckedChanged(sender As Object, e As EventArgs)
        ' Assigning through the property rewrites Checked with the handler detached, so this does
        ' not recurse.
        AllowMultipleClientsPerInvoice = chkMultipleClientsPerThirdPartyInvoice.Checked
        If Not presenter Is Nothing Then presenter.SetMultipleClientsPerThirdPartyInvoice(AllowMultipleClientsPerInvoice)
    End Sub

    Private Sub EnableLocationControls()
        Dim enabled As Boolean = _invoiceNumberingPerLocation
        ddLocation.Enabled = enabled
    End Sub

    ''' <summary>
    ''' The result is correct only while the field matches the box's previous state. The property
    ''' setter preserves that by detaching this handler when it sets Checked.
    ''' </summary>
    Private Sub chkUseDiffInvNosPerLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Set Private Variable to inverse value of checkbox i.e. if checked, then DO USE different NumNos
        _invoiceNumberingPerLocation = Not _invoiceNumberingPerLocation

        EnableLocationControls()
        If Not presenter Is Nothing Then
            presenter.SetInvoiceNumberingPerLocation(_invoiceNumberingPerLocation)
        End If
    End Sub

    Private Sub chkAllowInvoicePriceEditing_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The presenter receives the new state only after the EditValueChanging veto has been
        ' passed.
        _allowInvoicePriceEditing = chkAllowInvoicePriceEditing.Checked

        If Not presenter Is Nothing Then
            presenter.SetAllowInvoicePriceEditing(_allowInvoicePriceEditing)
        End If
    End Sub

    ''' <summary>
    ''' The location dropdown is bound to a two-column table whose first row is -1/"&lt;ALL&gt;",
    ''' followed by each location. For example, locations 1 "North" and 2 "South" give the rows -1,
    ''' 1 and 2. The statement dropdown is bound to the collection itself, so it has no "all" row.
    ''' </summary>
    Public WriteOnly Property Locations() As XPCollection(Of Data.Locations) Implements IOptions_Invoices.Locations
        Set(ByVal value As XPCollection(Of Data.Locations))
            Dim dt As New DataTable
            ' The ID column is typed Int32, so the key that UpdateNextID converts with CInt is
            ' numeric.
            Dim id As New DataColumn("ID", Type.GetType("System.Int32"))
            Dim val As New DataColumn("Value", Type.GetType("System.String"))

            dt.Columns.Add(id)
            dt.Columns.Add(val)

            Dim firstRow As DataRow = dt.NewRow
            firstRow(0) = -1
            firstRow(1) = "<ALL>"
            dt.Rows.Add(firstRow)

            For Each loc As Data.Locations In value
                Dim pRow As DataRow = dt.NewRow
                pRow(0) = loc.LocationID
                pRow(1) = loc.Location
                dt.Rows.Add(pRow)
            Next

            'Add Location to location DropDown
            With ddLocation.Properties
                .DisplayMember = "Value"
                .ValueMember = "ID"
                .DataSource = dt
            End With

            'Add Locations to Statement Location Address drop down
            With ddStatementLocationAddress.Properties
                .DataSource = value
                .DisplayMember = "Location"
                .ValueMember = "LocationID"
            End With

        End Set
    End Property


    Private Sub chkInvoicePrintedConfirmation_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInvoicePrintedConfirmation.EditValueChanged
        ' The field follows the box, and the presenter is told of each user change.
        _confirmInvoicePrintedOK = chkInvoicePrintedConfirmation.Checked
        If Not presenter Is Nothing Then
            presenter.SetConfirmInvoicePrintedOK(_confirmInvoicePrintedOK)
        End If
    End Sub

    ''' <summary>
    ''' The handler is detached while setting Checked, so a value set from outside does not echo
    ''' back to the presenter.
    ''' </summary>
    Public Property ConfirmInvoicePrintedOK() As Boolean Implements IOptions_Invoices.ConfirmInvoicePrintedOK
        Get
            Return _confirmInvoicePrintedOK
        End Get
        Set(ByVal Value As Boolean)
            RemoveHandler chkInvoicePrintedConfirmation.EditValueChanged, AddressOf chkInvoicePrintedConfirmation_EditValueChanged
            chkInvoicePrintedConfirmation.Checked = Value
            _confirmInvoicePrintedOK = Value
            AddHandler chkInvoicePrintedConfirmation.EditValueChanged, AddressOf chkInvoicePrintedConfirmation_EditValueChanged
        End Set
    End Property

    ''' <summary>
    ''' Each stored setting is copied into its editor. StatementLocationID selects by LocationID
    ''' key, so a location appears only if Locations has already bound a row with that ID.
    ''' </summary>
    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        Dim settings As MPSettings = My.MyApplication.MPS

        btnInvoiceTemplateLocation.EditValue = settings.InvoiceTemplateLocation
        ddStandardInvoice.EditValue = settings.InvoiceFile
        ddThirdPartyInvoice.EditValue = settings.ThirdPartyInvoiceFile
        txtPracticeLogo.EditValue = settings.PracticeLogoFile
        btnPaymentTemplate.EditValue = settings.PaymentTemplate
        btnQuoteTemplate.EditValue = settings.QuoteTemplate
        chkWatermark.EditValue = settings.DisplayInvoiceWatermark
        txtWatermark.EditValue = settings.WatermarkText
        chkInvoicesUseClientID.EditValue = settings.InvoicesUseClientID
        btnStatementTemplate.EditValue = settings.StatementTemplate
        ddStatementLocationAddress.EditValue = settings.StatementLocationID
        ' This clears only the local reference; the shared settings object is unchanged.
        settings = Nothing
    End Sub

    ''' <summary>
    ''' Path, text and checkbox values are copied back with VB conversions. An empty location editor
    ''' becomes 0 via CInt, and an unset checkbox becomes False via CBool. The switches handled by
    ''' the presenter are not written here.
    ''' </summary>
    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        Dim settings As MPSettings = My.MyApplication.MPS

        settings.InvoiceTemplateLocation = CStr(btnInvoiceTemplateLocation.EditValue)
        settings.StatementTemplate = CStr(btnStatementTemplate.EditValue)
        settings.InvoiceFile = CStr(ddStandardInvoice.EditValue)
        settings.ThirdPartyInvoiceFile = CStr(ddThirdPartyInvoice.EditValue)
        settings.PracticeLogoFile = CStr(txtPracticeLogo.EditValue)

        settings.PaymentTemplate = CStr(btnPaymentTemplate.EditValue)
        settings.QuoteTemplate = CStr(btnQuoteTemplate.EditValue)
        settings.DisplayInvoiceWatermark = CBool(chkWatermark.EditValue)
        settings.WatermarkText = CStr(txtWatermark.EditValue)
        settings.InvoicesUseClientID = CBool(chkInvoicesUseClientID.EditValue)

        settings.StatementTemplate = CStr(btnStatementTemplate.EditValue)
        settings.StatementLocationID = CInt(ddStatementLocationAddress.EditValue)
    End Sub

    ''' <summary>
    ''' Cancelling keeps the old value, so EditValueChanged does not fire and the presenter is never
    ''' told.
    ''' </summary>
    Private Sub chkAllowInvoicePriceEditing_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        If Not PermissionsManager.HasPermission(5008) Then
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' The chosen folder is stored immediately, and the dropdowns are refilled from it. The new
    ''' entries are appended after any already listed.
    ''' </summary>
    Private Sub btnInvoiceTemplateLocation_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnInvoiceTemplateLocation.ButtonClick
        Dim dialog As New FolderBrowserDialog
        With dialog
            .Description = "Select the location of your Invoice/Payment Templates"
            .SelectedPath = My.MyApplication.MPS.InvoiceTemplateLocation
            .ShowNewFolderButton = True
            If .ShowDialog = DialogResult.OK Then
                My.MyApplication.MPS.InvoiceTemplateLocation = .SelectedPath
                btnInvoiceTemplateLocation.Text = .SelectedPath
                LoadInvoiceTemplates()
            End If
        End With
        dialog.Dispose()
    End Sub

    ''' <summary>
    ''' This only disables controls. No path re-enables them, so the permission is read once per
    ''' control instance.
    ''' </summary>
    Private Sub SetPermissions()
        If Not PermissionsManager.HasPermission(5008) Then

            btnChangeInvoiceNo.Enabled = False
            btnChangePaymentNo.Enabled = False
            btnChangeRefundNo.Enabled = False
            chkAllowInvoicePriceEditing.Enabled = False
            chkUseDiffInvNosPerLocation.Enabled = False
            ddLocation.Enabled = False
        End If
    End Sub

    Private Sub btnChangeRefundNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeRefundNo.Click
        If PermissionsManager.HasPermission(5008) Then
            UpdateNextID(TransactionType.Refund)
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts in the folder of the current statement template. It falls back to the
    ''' desktop when no template is set or when reading the path throws. If that folder does not
    ''' exist, the stored value is used as is.
    ''' </summary>
    Private Sub btnStatementTemplate_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnStatementTemplate.ButtonClick
        Dim dialog As New OpenFileDialog

        With dialog
            Dim directoryName As String = My.MyApplication.MPS.StatementTemplate

            If directoryName.Equals(String.Empty) Then
                directoryName = My.Computer.FileSystem.SpecialDirectories.Desktop
            Else
                Try
                    If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.GetFileInfo(directoryName).DirectoryName) Then directoryName = My.Computer.FileSystem.GetFileInfo(directoryName).DirectoryName
                Catch ex As Exception
                    directoryName = My.Computer.FileSystem.SpecialDirectories.Desktop
                End Try
            End If

            .InitialDirectory = directoryName
            .Multiselect = False
            .DefaultExt = "repx"
            .Filter = "Template Files(*.repx)|*.repx"
            .Title = "Please select your Statement Template..."
            .SupportMultiDottedExtensions = False
            .ShowReadOnly = False
            .ShowHelp = False
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                btnStatementTemplate.Text = dialog.FileName
                My.MyApplication.MPS.StatementTemplate = dialog.FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' The switches have already gone to the presenter as they changed, so applying writes only the
    ''' editor-backed settings.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        SaveSettings()
    End Function

    Private Sub Options_Invoices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The InvoiceNumberingPerLocation setter does not touch ddLocation, so its enabled state
        ' is synced from the checkbox when the control loads.
        ddLocation.Enabled = chkUseDiffInvNosPerLocation.Checked
    End Sub

    ''' <summary>
    ''' Like the payment picker, this stores QuoteTemplate at once. Both start in the invoice
    ''' template folder.
    ''' </summary>
    Private Sub btnQuoteTemplate_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnQuoteTemplate.ButtonClick
        Dim dialog As New OpenFileDialog
        dialog.InitialDirectory = My.MyApplication.MPS.InvoiceTemplateLocation
        dialog.Multiselect = False
        dialog.DefaultExt = "repx"
        dialog.Filter = "Template Files(*.repx)|*.repx"
        dialog.Title = "Please select your Quote Template..."
        dialog.SupportMultiDottedExtensions = False
        dialog.ShowReadOnly = False
        dialog.ShowHelp = False
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnQuoteTemplate.Text = dialog.FileName
            My.MyApplication.MPS.QuoteTemplate = dialog.FileName
        End If
    End Sub

#End Region

End Class
End Namespace
