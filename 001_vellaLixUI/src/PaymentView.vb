' Holds the layout, grid and editor controls of a payment screen that implements the presenter's
' payment view interface, plus the state it keeps about one ledger payment and its client. Refund
' rows appear in a grid placed in a popup container, next to an edit box for the refunds total and
' a drop-down print button. Dispose releases the component container before the base control.
Imports System.Drawing.Printing
Imports DevExpress.Xpo
Imports vellaLix.ApiEnums

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PaymentView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IPaymentView

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when no component needed one, hence the check. Managed
        ' components are released only when disposing is True, not on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs whether or not the container existed, so the control's own handle and
        ' children are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnRefund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InvoiceNoHyperLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RefundsPopupContainer As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents grdRefunds As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRefunds As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRefGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RefGLIDHyperLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colRefAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtRefundsTotal As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents txtHistory As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnPrint As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem

    Private _refundList As XPDataView
    Public PaymentIsNew As Boolean

#Region "Member Variables"
    ''' <summary>
    ''' The view implements MPPresenter.IPaymentView, so this presenter from the same namespace is
    ''' the counterpart it works with.
    ''' </summary>
    Private presenter As MPPresenter.PaymentPresenter
    Private _parentView As InvoiceMasterView
    Private PaymentPrint As PaymentHelper
#End Region

#Region "Private Fields"
    Private _locationList As XPCollection(Of Data.Locations)
    Private _payment As Data.GeneralLedger
    Private _clientGUID As Guid
    Private _clientOutstandingInvoices As DataSet
    Private _paymentID As Integer
    Private _invoicesToBePaid As DataSet
    ''' <summary>
    ''' The payment, refund, account-credit and assigned amounts are Decimal, which keeps currency
    ''' sums exact in base ten instead of collecting binary floating-point rounding.
    ''' </summary>
    Private _paymentAmount As Decimal
    Private _refundAmount As Decimal
    Private _accountCredit As Decimal
    Private _assignedToInvoices As Decimal

#End Region

End Class
End Namespace
