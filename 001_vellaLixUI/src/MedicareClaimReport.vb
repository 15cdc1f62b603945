' Declares the fields of a DevExpress XtraForm that implements MPPresenter.IMedicareClaimReport: a
' tab layout group, two GridControl/GridView pairs named for failed and pending rows, each with
' its own block of columns, a set of repository editors for grid cells (buttons, hyperlinks, text,
' lookup and memo), and a reset button. Every control is declared Friend WithEvents, so any method
' of this class can take its events through a Handles clause. Three private fields hold a
' presenter reference, a flyout warning object and two Boolean flags; all start as Nothing or
' False until code assigns them.
Imports DevExpress.XtraEditors
Imports vellaLix.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MedicareClaimReport
    Inherits XtraForm
    Implements MPPresenter.IMedicareClaimReport

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout tab group; as a WithEvents field its events, such as a change of selected tab, can be
    ''' bound with Handles.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    ''' <summary>
    ''' Grid control named for failed rows; the column fields from GridColumn112 to GridColumn148
    ''' are declared between gvFailed and grdPending.
    ''' </summary>
    Friend WithEvents grdFailed As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFailed As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn112 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn113 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn114 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn115 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn116 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn117 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn118 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn119 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn120 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn121 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn122 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn123 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn124 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn125 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn126 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn127 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn128 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn129 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn130 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn131 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn132 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn133 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn134 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn135 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn136 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn137 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn138 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These two named columns carry the numbers 139 and 140 that are absent from the GridColumn112
    ''' to GridColumn148 sequence.
    ''' </summary>
    Friend WithEvents colProcessClaim_Failed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProcessPayment_Failed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn141 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn142 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn143 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn144 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn145 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn146 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn147 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn148 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Grid control named for pending rows; its column fields are GridColumn38 to GridColumn61,
    ''' declared right after gvPending.
    ''' </summary>
    Friend WithEvents grdPending As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPending As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn46 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn47 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn48 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn49 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates rather than controls: one item can be assigned to
    ''' several columns, and a change to its properties shows in each column that uses it.
    ''' </summary>
    Friend WithEvents btnProcessClaimx As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnResubmitDisabledx As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' Despite the btn prefix, this is a RepositoryItemTextEdit, not a button editor, so it raises
    ''' no ButtonClick event.
    ''' </summary>
    Friend WithEvents btnCheckStatusDisabledx As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoTextEditx As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Hyperlink repository items raise OpenLink when a link is clicked, which is where link-click
    ''' behaviour for a column attaches.
    ''' </summary>
    Friend WithEvents lnkPaymentIDx As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents lnkInvoiceIDx As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents lnkClaimIDx As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ddResubmittedDatex As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' A lookup editor shows display text only once its DataSource, ValueMember and DisplayMember
    ''' are set; until then cells show no display text.
    ''' </summary>
    Friend WithEvents ddPractitionerx As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' MemoEx editors edit multi-line text in a drop-down popup, so long notes fit in a single-line
    ''' grid cell.
    ''' </summary>
    Friend WithEvents ddNotesx As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    ''' <summary>
    ''' Plain button whose Click event can be handled through WithEvents; LayoutControlItem11 is the
    ''' layout item type that places a control inside a layout group.
    ''' </summary>
    Friend WithEvents btnResetGrids As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn75 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn76 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn77 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLinkedToMedicareHistoryGuid As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Two button editors of the same type, one with Disabled in its name, so either can be
    ''' assigned to a column or cell.
    ''' </summary>
    Friend WithEvents btnGoToLinkedRecordx As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnGoToLinkedRecordDisabledx As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Button editor; clicks on its buttons arrive through its ButtonClick event.
    ''' </summary>
    Friend WithEvents btnVoid As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Typed to the concrete presenter class, not to an interface; it holds Nothing until assigned,
    ''' so any call through it before then throws a NullReferenceException.
    ''' </summary>
    Private _presenter As MPPresenter.MedicareClaimReportPresenter
    ''' <summary>
    ''' Holds Nothing until assigned, like every reference field here.
    ''' </summary>
    Private _fp As ReportFlyoutWarning

    ''' <summary>
    ''' Visual Basic sets Boolean fields to False, so this flag starts False and changes only when
    ''' code in the class assigns it.
    ''' </summary>
    Private UpdateRequired As Boolean
    ''' <summary>
    ''' Starts False for the same reason; these declarations set neither flag.
    ''' </summary>
    Private ShowingInvalid As Boolean

End Class

End Namespace
