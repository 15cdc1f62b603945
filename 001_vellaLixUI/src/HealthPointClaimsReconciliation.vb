' Declares the designer-side state of a DevExpress XtraForm that shows health-fund claims for
' reconciliation, and implements the presenter's IHealthPointClaimsReconciliation and IReport
' contracts. A tabbed layout holds two grids: gvReconciliationClaims, with the "1"-suffixed
' columns, and gvNonexistentClaimsReport, with the "2"-suffixed columns. A Go button, a second
' button and a non-reconciled-claims check box sit alongside them. The form keeps a presenter, a
' DataSet and an update flag, and Dispose releases the designer's component container before the
' base form.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class HealthPointClaimsReconciliation
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.IHealthPointClaimsReconciliation, MPPresenter.IReport

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when disposing the component container
        ' throws, so the form's own handles are still released.
        Try
            ' The container is disposed only on an explicit Dispose call, where disposing is True,
            ' and only if the designer created it; during finalization other managed objects may
            ' already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These unsuffixed columns hold per-claim totals, balance, status and reconciliation flags;
    ''' the repository items declared below are editors that grid columns can share rather than
    ''' standalone controls.
    ''' </summary>
    Friend WithEvents colTotalRebateAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalGapAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReconciled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkReconciled As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCreatePayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCSCSettlement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkGroupSession As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddNotes1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' This grid and its "2"-suffixed columns share field names with the "1" set, so the numeric
    ''' suffix is the only thing telling the two grids' columns apart.
    ''' </summary>
    Friend WithEvents grdNonexistentClaimsReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvNonexistentClaimsReport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTerminalDateTime2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSettlementDateTime2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResponseDateTime2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionDateTime2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderId2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefTag2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColStatus2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalClaimAmount2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHFBenefitAmount2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHFResponseCode2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colText2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SqlDataSource1 As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents gvReconciliationClaims As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTerminalDateTime1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSettlementDateTime1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResponseDateTime1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionDateTime1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefTag1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimStatus1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalClaimAmount1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHFBenefitAmount1 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The spelling "Responce" is part of the member name, and any designer or handler code must
    ''' reference it exactly as written.
    ''' </summary>
    Friend WithEvents colHFResponceCode1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colText1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Together with btnGo, this check box appears to supply the filter inputs for the
    ''' reconciliation query.
    ''' </summary>
    Friend WithEvents chkNonReconciledClaims As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEditLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LnkEditInvoice As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit

    ''' <summary>
    ''' A class-level Dim is Private, so this flyout and the fields below can be reached only from
    ''' inside this partial class.
    ''' </summary>
    Dim _fp As ReportFlyoutWarning

    ''' <summary>
    ''' The presenter field is typed as the concrete presenter class, while the form exposes itself
    ''' through the two implemented interfaces.
    ''' </summary>
    Dim presenter As MPPresenter.HealthPointClaimsReconciliationPresenter

    ''' <summary>
    ''' UpdateRequired starts as False, as every Boolean field does, until code in this class sets
    ''' it.
    ''' </summary>
    Dim ds As DataSet
    Dim UpdateRequired As Boolean
End Class
End Namespace
