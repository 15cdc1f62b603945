Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents colDateCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddReferredByClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciReferredBy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HealthIdentifierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents xpcClient As DevExpress.Xpo.XPCollection
    Friend WithEvents DVANumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DVANumberLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdSegments As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSegments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientSegmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolIsSelectedLeft As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colClientSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSegmentLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSegmentClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSegmentClientLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcolDeleteSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoRemoveSegmentBUE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colAddressNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoAddressNotesME As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents ddAddressType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colAddressTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tbpBodyChart As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ReferrerID1LookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents HealthIdentifierStatusTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFindHealthIdentifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents hiLookup As HILookupComponent
    Friend WithEvents ReferrerID1GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colReferrerGUIDX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerFirstLastNameX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerLastFirstNameX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderIDX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerOrganisationX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerInactiveX As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents ContactsDocsBindingSource As System.Windows.Forms.BindingSource

    Friend WithEvents ContactsOtherBindingSource As System.Windows.Forms.BindingSource

    Friend WithEvents ddPostcode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Friend WithEvents colPostcodeID As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents HyperLinkHistoricalHealthIdentifiers As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlHistoricalHealthIdentifiers As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientAccessBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents teSLK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMedicareVerify As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciMedicareVerify As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientAccessPopup As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents colClientAccessGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientCA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientKeyCA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserCA As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
