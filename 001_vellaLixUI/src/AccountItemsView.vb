' Displays account items in a DevExpress grid through a presenter that receives this control as
' its view. The presenter hands over an XPDataView through AccountItemsList, which binds the grid,
' and each change of focused row is passed on as the argument-less SelectedItemChanged event.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI
Public Class AccountItemsView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IAccountItems

    Private presenter As MPPresenter.AccountItemPresenter

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        presenter = New MPPresenter.AccountItemPresenter(Me)
    End Sub

    Public WriteOnly Property AccountItemsList As DevExpress.Xpo.XPDataView Implements MPPresenter.IAccountItems.AccountItemsList
        Set(value As DevExpress.Xpo.XPDataView)
            grdAccountItems.DataSource = value
        End Set
    End Property

    Private Sub AccountItemsView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs once on load, so groups from a later AccountItemsList assignment are not expanded
        ' here.
        gvAccountItems.ExpandAllGroups()
    End Sub

    Public Event SelectedItemChanged()
    Private Sub gvAccountItems_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvAccountItems.FocusedRowChanged
        ' Carries no row data, so handlers must read the current selection themselves.
        RaiseEvent SelectedItemChanged()
    End Sub

End Class
End Namespace
