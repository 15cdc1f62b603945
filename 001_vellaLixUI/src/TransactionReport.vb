' Holds the field declarations of a DevExpress XtraForm that implements ITransactions: grid
' columns and in-place editors declared WithEvents so Handles clauses can bind to them, two check
' boxes with their layout items, and private state for a TransactionsPresenter, a grid cell with
' its tooltip, and an export choice.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports vellaLix.MPPresenter
Imports MPGCal

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TransactionReport
    Inherits DevExpress.XtraEditors.XtraForm
    Implements ITransactions

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Repository items such as this hyperlink editor are in-place editors that a grid column
    ''' applies to every one of its cells, so one declaration serves many rows.
    ''' </summary>
    Friend WithEvents ddgvPaymentToGLRecord As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colGLReferenceToClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentID3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentDate1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentAmount2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentMethod1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPrinted As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one moves its Handles-bound
    ''' event handlers to that object.
    ''' </summary>
    Friend WithEvents gvExtendedTransactionList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcolTransactionType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolTransactionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolPaymentMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolBillTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolTransactionAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents glnkTransactionID As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents gcolInvoiceGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolPaymentGST As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each check box here is paired with the LayoutControlItem on the next line, which places and
    ''' sizes it inside the DevExpress layout control.
    ''' </summary>
    Friend WithEvents chkAutoFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkShowDeleted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gcolStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolPayStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolHealthFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFund1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFund2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFund3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFund4 As DevExpress.XtraGrid.Columns.GridColumn

#Region "Private Members"
    Private _fp As ReportFlyoutWarning
    Private presenter As TransactionsPresenter
    ''' <summary>
    ''' The path ends in a backslash, so a name appended to it needs no extra separator.
    ''' </summary>
    Private Const regLayoutLocation As String = "Software\symeLin\vellaLix\layouts\TransactionReport\"
    ''' <summary>
    ''' With the next two fields, this identifies one grid cell by column and row handle, plus the
    ''' ToolTipControlInfo tied to it; all three start as Nothing or 0.
    ''' </summary>
    Private lastcolumn As GridColumn
    ''' <summary>
    ''' The default of 0 is also the handle of the first data row in a DevExpress grid, so this
    ''' value alone cannot show that no cell has been recorded yet.
    ''' </summary>
    Private lastRowHandle As Integer
    Private lastinfo As DevExpress.Utils.ToolTipControlInfo
    Private viewToExport As vellaLix.MPPresenter.ApplicationEnums.DataToExport
#End Region

End Class
End Namespace
