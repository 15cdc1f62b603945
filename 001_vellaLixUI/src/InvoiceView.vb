' Holds the designer-declared controls and the working state of a user control for editing
' invoices, which acts as a view for an invoice presenter by implementing MPPresenter.IInvoice.
' The buttons, editors, grid column and layout items are declared WithEvents so that Handles
' clauses can bind to their events. The XPO collections and IDs keep the current invoice, its
' items, payments and lookup lists between calls.
Imports vellaLix.Common
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.ApplicationMessages
Imports vellaLix.Dialogs
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Implements MPPresenter.IInvoice

    ''' <summary>
    ''' Container the designer fills with the non-visual components it creates alongside the
    ''' controls.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A drop-down button rather than a simple button, so printing can offer a menu of choices
    ''' besides its main click.
    ''' </summary>
    Friend WithEvents btnPrint As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MedicareClaimHyperlinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents lciMedicareClaim As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Separate text boxes for the rebate, loyalty and gap totals, each placed by its own layout
    ''' item below.
    ''' </summary>
    Friend WithEvents txtRebateTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLoyaltyTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGapTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RebateLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LoyaltyLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GapLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnViewClaimDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewClaimLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConvertToInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConToInvLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem

#Region "Fields"

    'collections for the invoice statuses, and the payments
    Dim _invoiceStatuses As XPCollection(Of InvoiceStatus)
    ''' <summary>
    ''' XPO collection of the payment records tied to the general ledger, kept alongside the invoice
    ''' statuses above.
    ''' </summary>
    Dim _payments As XPCollection(Of GeneralLedgerPayment)
    Private _locationID As Integer
    ''' <summary>
    ''' Presenter paired with this view, which exposes MPPresenter.IInvoice for it.
    ''' </summary>
    Dim _presenter As MPPresenter.InvoicePresenter
    Dim _parentView As InvoiceMasterView
    Dim invoicePrint As InvoicePaymentHelper
    ''' <summary>
    ''' Registry key
    ''' </summary>
    Const regKeyInvoiceLayout As String = "Software\symeLin\vellaLix\layouts\InvoiceLayout"

    ''' <summary>
    ''' The invoice ID
    ''' </summary>
    Private _invoiceID As Integer


    ''' <summary>
    ''' Transaction type ID
    ''' </summary>
    Private _transactionTypeID As Integer

    ''' <summary>
    ''' List of all items from the DB
    ''' </summary>
    Private _itemList As XPCollection(Of Items)

    ''' <summary>
    ''' Client to be billed, kept apart from linkedInvoiceClientGUID and _referencedClientGUID,
    ''' which hold other client identities.
    ''' </summary>
    Private _clientGUIDToBeCharged As Guid

    'The invoice and invoice items classes
    Private _invoice As GeneralLedger
    ''' <summary>
    ''' Single invoice line being worked on, alongside the GeneralLedger record that stands for the
    ''' invoice itself.
    ''' </summary>
    Private _invoiceItem As InvoicesItems

    Private linkedInvoiceClientGUID As System.Guid

    ''' <summary>
    ''' Lookup lists of locations and appointments, loaded through XPO.
    ''' </summary>
    Private _locationList As XPCollection(Of Locations)
    Private _appointmentList As XPCollection(Of Appointments)

    Private _referencedClientGUID As Guid

#End Region
End Class
End Namespace
