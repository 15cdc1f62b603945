' Lets the user pick address or referrer records for labels from a checkmark grid. Choosing a
' label type rebuilds the selection helper over a freshly loaded, name-sorted collection. Select
' All and Select None act on that helper. OK copies the checked items into SelectedClients and
' hides the form, so the caller can still read the result.
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Imports DevExpress.Xpo
Namespace vellaLix.UI
Public Class InsertLabelSelectionList


    Private TempGridCheckMarksSelection As GridCheckMarksSelectionLabel
    Private _SelectedClients As List(Of AddressDetail)

    Public ReadOnly Property SelectedClients() As List(Of AddressDetail)
        Get
            Return _SelectedClients
        End Get
    End Property

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        TempGridCheckMarksSelection.SelectAll()
    End Sub

    Private Sub btnSelectNone_Click(sender As Object, e As EventArgs) Handles btnSelectNone.Click
        TempGridCheckMarksSelection.ClearSelection()
    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Checked rows are copied only on OK; until then SelectedClients stays Nothing.
        _SelectedClients = TempGridCheckMarksSelection.GetSelectedItems
        DialogResult = Windows.Forms.DialogResult.OK
        Hide()
    End Sub

    Private Sub InsertLabelClientList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is only built through the label-type change handler, so the first type is
        ' selected here when no list exists yet.
        If TempGridCheckMarksSelection Is Nothing Then
            rgpLabelType.SelectedIndex = 0
        End If

    End Sub

    Public Sub RefreshList(indexLabelType As Integer)
        ' Any index other than 0 or 1 leaves this Nothing when it is handed to the selection
        ' helper.
        Dim xpc As Object = Nothing
        ' Each refresh opens a new unit of work on the default data layer.
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        If indexLabelType = 0 Then
            xpc = New XPCollection(Of Address)(uow, Nothing, New SortProperty("FirstName", DevExpress.Xpo.DB.SortingDirection.Ascending), New SortProperty("LastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ElseIf indexLabelType = 1 Then
            xpc = New XPCollection(Of Referrers)(uow, Nothing, New SortProperty("ReferrerFirstName", DevExpress.Xpo.DB.SortingDirection.Ascending), New SortProperty("ReferrerLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        End If

        ' This replaces the previous helper, so checks made under the other label type are lost.
        TempGridCheckMarksSelection = New GridCheckMarksSelectionLabel(gvSelectionList, xpc)

    End Sub

    Private Sub rgpLabelType_EditValueChanged(sender As Object, e As EventArgs) Handles rgpLabelType.EditValueChanged
        Dim tempGroup As RadioGroup = CType(sender, RadioGroup)
        RefreshList(rgpLabelType.SelectedIndex)
    End Sub

End Class
End Namespace
