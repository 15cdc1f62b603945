' A window that shows invoice and payment transactions in one grid, with four master-detail views
' and an extended transaction list. The switch button moves between paired views, invoices with
' invoice payments and payments with payment invoices, and also changes the grid's DataMember
' between table 0 and table 1 of TransactionList. A link click reads GUIDs from the focused master
' or detail row and passes them to OpenRecord, which shows and loads the invoice master form. The
' warning flyout is built and hidden in the constructor, so ShowFlyout only has to pop it up.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.ComponentModel
Imports DevExpress.LookAndFeel.Helpers
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpellChecker
Imports System.Drawing
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports Nehta.VendorLibrary.HI
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Office.Utils
Imports MPHL7
Imports Vintasoft
Imports DevExpress.XtraReports
Imports System.Drawing.Drawing2D
Imports DevExpress.Xpo
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.BelteZa
Imports vellaLix.Data
Imports DevExpress.SpreadsheetSource.Core

Namespace vellaLix.UI
Partial Public Class TransactionReport
#Region "Report Variables"
    Inherits XtraForm

    Implements MPPresenter.ITransactions

    ''' <summary>
    ''' Read from the current application user on every access, so it follows whoever is signed in
    ''' at the time it is read.
    ''' </summary>
    Public ReadOnly Property UserID As Integer Implements MPPresenter.ITransactions.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

#End Region
#Region "Report Variables"
    ''' <summary>
    ''' Set as the grid's tooltip controller in the constructor; WithEvents lets handlers subscribe
    ''' to its events.
    ''' </summary>
    Private WithEvents ttc As New ToolTipController()
    Public Const NoDate As Date = Nothing
#End Region
#Region "Report Enums"
    Private Enum GroupByType
        None = 0
        DateRange = 1
        Week = 2
        Month = 3
        Year = 4
    End Enum
#End Region

    Private LevelName As String = "Payments"
    Private reset As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because InitialiseFlyout uses LayoutControl1 and the
    ''' tooltip assignment needs grdTransactions to exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.InitialiseFlyout()
        grdTransactions.ToolTipController = ttc
    End Sub

    ''' <summary>
    ''' The case is chosen by the name of the current main view. For example, with gvInvoices
    ''' showing, a click swaps in gvInvoicePayments bound to Tables(1), and the button text then
    ''' offers the way back. With no TransactionList the DataMember is cleared. A view name that
    ''' matches no case, such as the extended list, leaves everything unchanged.
    ''' </summary>
    Private Sub btnSwitchView_Click(sender As Object, e As EventArgs) Handles btnSwitchView.Click
        Select Case grdTransactions.MainView.Name
            Case gvInvoices.Name
                grdTransactions.MainView = gvInvoicePayments
                If Not IsNothing(TransactionList) Then
                    grdTransactions.DataMember = TransactionList.Tables(1).TableName
                Else
                    grdTransactions.DataMember = Nothing
                End If
                btnSwitchView.Text = "Click here to show the Invoices for these Payments"
            Case gvInvoicePayments.Name
                grdTransactions.MainView = gvInvoices
                If Not IsNothing(TransactionList) Then
                    grdTransactions.DataMember = TransactionList.Tables(0).TableName
                Else
                    grdTransactions.DataMember = Nothing
                End If
                btnSwitchView.Text = "Click here to just show Payments for these Invoices"
            Case gvPayments.Name
                grdTransactions.MainView = gvPaymentInvoices
                If Not IsNothing(TransactionList) Then
                    grdTransactions.DataMember = TransactionList.Tables(1).TableName
                Else
                    grdTransactions.DataMember = Nothing
                End If
                btnSwitchView.Text = "Click here to show Payments for these Invoices"
            Case gvPaymentInvoices.Name
                grdTransactions.MainView = gvPayments
                If Not IsNothing(TransactionList) Then
                    grdTransactions.DataMember = TransactionList.Tables(0).TableName
                Else
                    grdTransactions.DataMember = Nothing
                End If
                btnSwitchView.Text = "Click here to just show the Invoices for these Payments"
        End Select
    End Sub

    Private Sub ddgvInvoicePaymentsLinkToInvoice_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddgvInvoicePaymentsLinkToInvoice.OpenLink
        ' Detail view 0 of the focused invoice row is Nothing unless that detail is open, so the
        ' click then does nothing.
        Dim gvDetail As GridView = gvInvoices.GetDetailView(gvInvoices.FocusedRowHandle, 0)
        If Not IsNothing(gvDetail) Then
            ' The invoice is identified by the detail row's GLPaymentForGLGUID, while the payment
            ' link below uses the same row's GLGUID.
            OpenRecord(CType((gvDetail.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvDetail.GetFocusedDataRow()("GLPaymentForGLGUID")), Guid), TransactionType.Invoice)
        End If
    End Sub

    Private Sub ddgvInvoicePaymentsLinkToPayment_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddgvInvoicePaymentsLinkToPayment.OpenLink
        Dim gvDetail As GridView = gvInvoices.GetDetailView(gvInvoices.FocusedRowHandle, 0)
        If Not IsNothing(gvDetail) Then
            OpenRecord(CType((gvDetail.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvDetail.GetFocusedDataRow()("GLGUID")), Guid), TransactionType.Payment)
        End If
    End Sub

    Private Sub ddgvPaymentInvoicesLinkToInvoice_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddgvPaymentInvoicesLinkToInvoice.OpenLink
        Dim gvDetail As GridView = gvPayments.GetDetailView(gvPayments.FocusedRowHandle, 0)
        If Not IsNothing(gvDetail) Then
            ' Here the invoice comes from the InvoiceGUID column of the payment's detail row.
            OpenRecord(CType((gvDetail.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvDetail.GetFocusedDataRow()("InvoiceGUID")), Guid), TransactionType.Invoice)
        End If
    End Sub

    Private Sub ddgvPaymentInvoicesLinkToPayment_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddgvPaymentInvoicesLinkToPayment.OpenLink
        Dim gvDetail As GridView = gvPayments.GetDetailView(gvPayments.FocusedRowHandle, 0)
        If Not IsNothing(gvDetail) Then
            OpenRecord(CType((gvPayments.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvDetail.GetFocusedDataRow()("GLGUID")), Guid), TransactionType.Invoice)
        End If
    End Sub

    Private Sub ddgvPaymentToGLRecord_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddgvPaymentToGLRecord.OpenLink
        ' This link has no null check. It expects a focused data row whose ClientGUID and GLGUID
        ' hold Guid values, because CType to Guid fails on DBNull.
        OpenRecord(CType((gvPayments.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvPayments.GetFocusedDataRow()("GLGUID")), Guid), TransactionType.Payment)
    End Sub

    Private Sub ddgvInvoiceToGLRecord_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddgvInvoiceToGLRecord.OpenLink
        OpenRecord(CType((gvInvoices.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvInvoices.GetFocusedDataRow()("InvoiceGUID")), Guid), TransactionType.Invoice)
    End Sub

    ''' <summary>
    ''' My.Forms hands back the default instance, so every link reuses one InvoiceMasterForm.
    ''' MdiParent is set before Show so the form opens as a child of the main window. The record is
    ''' loaded after Show, and Activate brings the form to the front.
    ''' </summary>
    Private Shared Sub OpenRecord(lClientGUID As Guid, lGLGUID As Guid, lTransactionType As TransactionType)

        Dim iv As InvoiceMasterForm
        iv = My.Forms.InvoiceMasterForm
        iv.MdiParent = My.Forms.MainForm
        iv.Show()
        iv.LoadGLRecord(lClientGUID, lGLGUID, lTransactionType)
        iv.Activate()
    End Sub

    Private Sub gvExtendedTransactionList_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gvExtendedTransactionList.RowStyle
        ' Group rows and the auto-filter row have negative handles, so only real data rows can be
        ' made bold.
        If e.RowHandle >= 0 Then
            If e.RowHandle = gvExtendedTransactionList.FocusedRowHandle Then
                Dim f As Font = e.Appearance.Font
                ' A new bold font is built from the row's current font, keeping its family and
                ' size.
                e.Appearance.Font = New Font(f, FontStyle.Bold)
            End If
        End If
    End Sub

    Private Sub glnkTransactionID_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles glnkTransactionID.OpenLink
        ' Only the exact text "Invoice" opens an invoice; any other TransactionType value opens a
        ' payment. Both branches take the record GUID from GLGUID.
        If CType(gvExtendedTransactionList.GetFocusedDataRow()("TransactionType"), String) = "Invoice" Then
            OpenRecord(CType((gvExtendedTransactionList.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvExtendedTransactionList.GetFocusedDataRow()("GLGUID")), Guid), TransactionType.Invoice)
        Else
            OpenRecord(CType((gvExtendedTransactionList.GetFocusedDataRow()("ClientGUID")), Guid), CType((gvExtendedTransactionList.GetFocusedDataRow()("GLGUID")), Guid), TransactionType.Payment)
        End If


    End Sub

    ''' <summary>
    ''' One checkbox drives all five views, so the filter row stays the same after the view is
    ''' switched.
    ''' </summary>
    Private Sub chkAutoFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoFilter.CheckedChanged
        gvExtendedTransactionList.OptionsView.ShowAutoFilterRow = chkAutoFilter.Checked
        gvInvoicePayments.OptionsView.ShowAutoFilterRow = chkAutoFilter.Checked
        gvInvoices.OptionsView.ShowAutoFilterRow = chkAutoFilter.Checked
        gvPaymentInvoices.OptionsView.ShowAutoFilterRow = chkAutoFilter.Checked
        gvPayments.OptionsView.ShowAutoFilterRow = chkAutoFilter.Checked
    End Sub

    ''' <summary>
    ''' The flyout is anchored to LayoutControl1 and added to the form's controls. It is then hidden
    ''' straight away, so it stays invisible until ShowFlyout is called. ShowFlyout relies on _fp
    ''' having been set here.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements MPPresenter.ITransactions.InitialiseFlyout
        _fp = New ReportFlyoutWarning()
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    Public Sub ShowFlyout() Implements MPPresenter.ITransactions.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' Each toggle reloads the data through LoadData, in either direction.
    ''' </summary>
    Private Sub chkShowDeleted_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowDeleted.CheckedChanged
        LoadData()
    End Sub

End Class
End Namespace
