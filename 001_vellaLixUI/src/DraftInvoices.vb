' Lists draft invoices in a DevExpress grid and lets the user print, export, filter, edit notes,
' change status or open an invoice from it. The presenters receive this form as their view, and
' client and location lookups are pushed in through the interface setters. The Load button and the
' exclude-zero checkbox both ask the presenter for a DataTable and bind it through
' DraftInvoiceList. The grid layout is saved to the registry on close and restored on load, with
' the designer layout kept briefly as a fallback for LayoutUpgrade. Note and status edits are
' gated by the permission 2001 check made at load.
Option Strict On
Option Explicit On
Option Infer Off


Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace vellaLix.UI
Public Class DraftInvoices

    Implements IInvoiceReportsBase
    Implements IDraftInvoices
    Implements IReport

    ''' <summary>
    ''' Snapshot of the designer layout, alive only while the registry layout is restored in Load,
    ''' so LayoutUpgrade can fall back to it.
    ''' </summary>
    Private _defaultLayout As System.IO.MemoryStream
    ''' <summary>
    ''' Set once in Load; later permission changes are not seen until the form is reopened.
    ''' </summary>
    Private _permittedToEdit As Boolean

    Private basePresenter As InvoiceReportsPresenter
    ''' <summary>
    ''' Fetches the draft invoice table and applies status changes for this form.
    ''' </summary>
    Private presenter As DraftInvoicesPresenter

    ''' <summary>
    ''' Registry key used both to save the grid layout on close and to restore it on load.
    ''' </summary>
    Dim regKeyDraftInvoicesReport As String = "Software\symeLin\vellaLix\layouts\DraftInvoicesReportLayout"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent because it attaches the flyout to LayoutControl1.
        InitialiseFlyout()

        ' Add any initialization after the InitializeComponent() call.
        MainForm.GridShowFindPanelAndDisableFilters(Me.gvDraftInvoicesReport)


        Me.basePresenter = New InvoiceReportsPresenter(Me)
        presenter = New DraftInvoicesPresenter(Me)
        ' Binds the user lookup to the application-wide user list.
        Me.UserList = My.MyApplication.FullUserList


    End Sub

    Private Sub OutstandingInvoices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.gvDraftInvoicesReport.SaveLayoutToRegistry(regKeyDraftInvoicesReport)
    End Sub

    Private Sub OutstandingInvoices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captures the designer layout before the saved one replaces it, because LayoutUpgrade can
        ' be raised during the registry restore when the saved layout version differs.
        _defaultLayout = New System.IO.MemoryStream()
        Me.gvDraftInvoicesReport.SaveLayoutToStream(_defaultLayout)
        Me.gvDraftInvoicesReport.RestoreLayoutFromRegistry(regKeyDraftInvoicesReport)
        _defaultLayout = Nothing

        ' Result gates both the note editor and the status change link.
        _permittedToEdit = Data.PermissionsManager.HasPermission(2001)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        ' When printing is unavailable, the user gets a message instead of a preview.
        If Me.grdOustandingInvoicesReport.IsPrintingAvailable = True Then
            ' GetLink builds a fresh printing system and document on each call.
            GetLink.ShowRibbonPreview(Me.LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Each call creates a new PrintingSystem, binds it to the grid, and adds the header and footer
    ''' handlers before building the document.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        Dim ps As PrintingSystem = New PrintingSystem

        Dim plLink1 As PrintableComponentLink = New PrintableComponentLink(ps)

        plLink1.Component = Me.grdOustandingInvoicesReport

        AddHandler plLink1.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea

        AddHandler plLink1.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        ' Landscape A4 with 25-unit margins; DevExpress margins are in hundredths of an inch.
        plLink1.PaperKind = Printing.PaperKind.A4
        plLink1.Margins.Left = 25
        plLink1.Margins.Right = 25
        plLink1.Margins.Top = 25
        plLink1.Margins.Bottom = 25
        plLink1.Landscape = True

        ' Must run after the page settings and handlers are set, since the document is rendered
        ' with them at this point.
        plLink1.CreateDocument()

        Return plLink1

    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Me.grdOustandingInvoicesReport.IsPrintingAvailable = True Then
            GetLink.PrintDlg()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim text As String = "Open Invoices Report "
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(System.Drawing.StringAlignment.Center)
        e.Graph.Font = New System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold)
        ' Full page width and 50 units tall, so the centred title sits across the top of the first
        ' page.
        Dim rec As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(text, System.Drawing.Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim text As String = "Page {0} of {1}"
        Dim rec As System.Drawing.RectangleF
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = System.Drawing.Color.Transparent
        ' Zero width combined with AutoWidth lets each brick size itself to its text.
        rec = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        ' PageInfo.NumberOfTotal fills {0} with the current page and {1} with the page count; Far
        ' alignment pushes it to the right.
        Dim pageNum As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, text, System.Drawing.Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
        pageNum.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
        pageNum.AutoWidth = True
        ' Date and time go on the left of the same footer line.
        Dim currentDateTime As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", System.Drawing.Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
        currentDateTime.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near
        currentDateTime.AutoWidth = True
    End Sub


    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports whatever the default view currently shows, so active filters and sorting carry
        ' into the file.
        MainForm.ExportReportToExcel(CType(Me.grdOustandingInvoicesReport.DefaultView, GridView), "DraftInvoices", Nothing)
    End Sub


    Public WriteOnly Property ClientList() As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) Implements IInvoiceReportsBase.ClientList
        Set(ByVal value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            ' Binds the grid column to the ClientGUID field so the client lookup can turn each
            ' GUID into a name.
            Me.colClientGUID.FieldName = "ClientGUID"

            With Me.ddClientList
                .BeginUpdate()
                .DataSource = value
                .ValueMember = Client.Fields.ClientGUID.PropertyName

                ' The application setting chooses whether names show last-first or first-last, and
                ' only the matching column is visible.
                If My.MyApplication.MPS.ClientNameLastFirst = True Then
                    .Columns("ClientFirstLastName").Visible = False
                    .Columns("ClientLastFirstName").Visible = True
                    .DisplayMember = "ClientLastFirstName"
                Else
                    .Columns("ClientFirstLastName").Visible = True
                    .Columns("ClientLastFirstName").Visible = False
                    .DisplayMember = "ClientFirstLastName"
                End If

                .EndUpdate()

            End With
        End Set
    End Property

    Public WriteOnly Property LocationList() As DevExpress.Xpo.XPCollection(Of Data.Locations) Implements IInvoiceReportsBase.LocationList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Locations))
            With Me.ddLocationList
                .DataSource = value
                .ValueMember = "LocationID"
                .DisplayMember = "Location"
            End With
        End Set
    End Property

    Public WriteOnly Property DraftInvoiceList() As DataTable Implements IDraftInvoices.DraftInvoiceList
        Set(ByVal value As DataTable)
            With Me.grdOustandingInvoicesReport

                ' Batches the rebind so the grid redraws once.
                .BeginUpdate()

                .DataSource = value
                ' Empty DataMember binds the grid to the DataTable itself.
                .DataMember = ""

                .EndUpdate()

                ' Attaches the client lookup so the column shows client names rather than raw
                ' GUIDs.
                Me.colClientGUID.ColumnEdit = Me.ddClientList

                .RefreshDataSource()
                .Refresh()

            End With
        End Set
    End Property


    Public WriteOnly Property UserList() As DevExpress.Xpo.XPView
        Set(ByVal value As DevExpress.Xpo.XPView)
            With Me.ddUserList
                .DataSource = value
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"
            End With
        End Set
    End Property

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        LoadDraftInvoices()
    End Sub

    ''' <summary>
    ''' Shared by the Load button and the exclude-zero checkbox so both refresh the grid the same
    ''' way.
    ''' </summary>
    Private Sub LoadDraftInvoices()
        Try

            ' The wait dialog is always hidden in Finally, even when the fetch throws.
            MainForm.ShowNewWaitDialog("Generating report...")

            ' Checkbox state is passed as the exclude-zero flag for the query.
            Me.DraftInvoiceList = presenter.GetDraftInvoices(chkExcludeZeroInvoices.Checked)
            ' Column widths are fitted after each rebind to suit the new data.
            Me.gvDraftInvoicesReport.BestFitColumns()

        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error retrieving Draft Invoices.{0}{1}", vbCrLf, ex.Message), "Invoice Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub


    Private Sub lnkEditNote_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles lnkEditNote.OpenLink

        If _permittedToEdit = False Then
            XtraMessageBox.Show("Not permitted to Edit (Permission 2001)", "Permission 2001", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Passes the focused data row, plus the client's display name resolved from the client
        ' lookup.
        Dim editForm As New InvoiceNoteEdit(Me.gvDraftInvoicesReport.GetFocusedDataRow(), CStr(Me.ddClientList.GetDisplayValueByKeyValue(Me.gvDraftInvoicesReport.GetFocusedRowCellValue("ClientGUID"))))
        editForm.StartPosition = FormStartPosition.CenterScreen

        If editForm.ShowDialog() = DialogResult.OK Then
            ' On OK, only the focused grid cell is updated; the grid is not reloaded.
            Me.gvDraftInvoicesReport.SetFocusedRowCellValue(colInvoiceNotes, editForm.InvoiceNotesMemoEdit.Text)
        End If

    End Sub

    Private Sub lnkEditInvoice_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkEditInvoice.OpenLink

        ' Continues only when MainForm.GetInvoiceView returns True, and then reads the open
        ' InvoiceMasterForm by name.
        If (CType(My.Application.OpenForms.Item("MainForm"), MainForm).GetInvoiceView) Then
            Dim myForm As InvoiceMasterForm = CType(My.Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)

            ' Both GUIDs come from the focused row, so some row must be focused when the link is
            ' clicked.
            myForm.LoadGLRecord(CType(gvDraftInvoicesReport.GetFocusedDataRow().Item("ClientGUID"), System.Guid), CType(gvDraftInvoicesReport.GetFocusedDataRow().Item("GLGUID"), System.Guid), TransactionType.Invoice)
        End If

    End Sub

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        ' Checking the box shows the auto-filter row, smart-tag header filters and the filter
        ' panel; unchecking hides them again.
        gvDraftInvoicesReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvDraftInvoicesReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
            gvDraftInvoicesReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvDraftInvoicesReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvDraftInvoicesReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

    Public ReadOnly Property UserID As Integer Implements IDraftInvoices.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements IDraftInvoices.ShowFlyout
        ' Shows the warning flyout created in InitialiseFlyout; calling it before that would find
        ' no panel.
        Me._fp.FlyoutPanel1.ShowPopup()
    End Sub

    Private _fp As ReportFlyoutWarning
    Public Sub InitialiseFlyout() Implements IDraftInvoices.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        ' The flyout is anchored to the layout control and starts hidden.
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    Private Sub lnkChangeStatus_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles lnkChangeStatus.OpenLink

        If _permittedToEdit = False Then
            XtraMessageBox.Show("Not permitted to Edit (Permission 2001)", "Permission 2001", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim myInvoiceStatusForm As New InvoiceStatusView
        Dim info As String = "Draft allows more Items to be added to an Invoice" & vbCrLf & _
                    "Paid is set by the System based on the Invoice Balance" & vbCrLf & _
                    "Delete/Void must be completed from the Invoice itself."

        'SetInitialValues(InitialValue As Integer, IsItemAdded As Boolean, IsItemRemoved As Boolean, IsWriteOff As Boolean, IsDeposited As Boolean, IsDraft As Boolean, InfoLabel As String)
        myInvoiceStatusForm.SetInitialValues(1, True, True, False, False, True, info)

        If myInvoiceStatusForm.ShowDialog = DialogResult.OK Then

            ' Nothing is saved when the user confirms without choosing a different status.
            If myInvoiceStatusForm.NewStatusValue <> myInvoiceStatusForm.InitialValue Then
                Try
                    ' Invoice GUID is read from the focused row at confirmation time.
                    Dim InvoiceID As System.Guid = CType(gvDraftInvoicesReport.GetRowCellValue(Me.gvDraftInvoicesReport.FocusedRowHandle, Me.colInvoiceGUID), System.Guid)

                    presenter.UpdateInvoiceStatus(InvoiceID, myInvoiceStatusForm.NewStatusValue)

                    ' Reloads with the same exclude-zero flag so the changed invoice drops out or
                    ' updates; this path skips the wait dialog.
                    DraftInvoiceList = presenter.GetDraftInvoices(chkExcludeZeroInvoices.Checked)
                Catch ex As Exception
                    ' Failures are reported through the application handler rather than a message
                    ' box.
                    My.Application.ReportException(ex, False)
                End Try
            End If

        End If

    End Sub

    Private Sub gvDraftInvoicesReport_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvDraftInvoicesReport.LayoutUpgrade
        ' SaveLayoutToStream left the position at the end, so the stream is rewound before
        ' reading.
        _defaultLayout.Position = 0
        gvDraftInvoicesReport.RestoreLayoutFromStream(_defaultLayout)
    End Sub

    Private Sub chkExcludeZeroInvoices_CheckedChanged(sender As Object, e As EventArgs) Handles chkExcludeZeroInvoices.CheckedChanged
        ' Each toggle runs a full reload through the presenter.
        LoadDraftInvoices()
    End Sub
End Class
End Namespace
