' Turns each row of the source into an AddressDetail, binds the grid to that list and adds an
' unbound Boolean column. Tick state lives in a separate selection list, not on the items. The
' grid reads and writes each tick through the CustomUnboundColumnData handler, so SelectAll and
' ClearSelection change the list and then refresh the view to redraw the boxes.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Namespace vellaLix.UI
''' <summary>
''' Shows a list of client addresses or referrers as label addresses in a grid with a tick box on
''' each row, and gives the ticked ones.
''' </summary>
Public Class GridCheckMarksSelectionLabel

    Private Const CheckMarkFieldName As String = "CheckMarkSelection"

    Private WithEvents _view As GridView
    ''' <summary>
    ''' The grid's rows are these instances, and _selection holds the same instances, so a tick is
    ''' found by looking up the row object itself.
    ''' </summary>
    Private ReadOnly _items As New List(Of AddressDetail)
    Private ReadOnly _selection As New List(Of AddressDetail)
    Private ReadOnly _column As GridColumn

    ''' <summary>
    ''' dataSource holds client addresses or referrers, or is Nothing for an empty list.
    ''' </summary>
    Public Sub New(ByVal view As GridView, ByVal dataSource As Object)
        _view = view
        If dataSource IsNot Nothing Then
            ' Rows of any other type convert to Nothing and are skipped, so a mixed list shows
            ' only its addresses and referrers.
            For Each row In CType(dataSource, IEnumerable)
                Dim item As AddressDetail = ToAddressDetail(row)
                If item IsNot Nothing Then _items.Add(item)
            Next
        End If
        _view.GridControl.DataSource = _items

        ' A column with this name that the view already has is reused; otherwise one is added as
        ' an unbound Boolean column.
        _column = _view.Columns.ColumnByFieldName(CheckMarkFieldName)
        If _column Is Nothing Then
            _column = _view.Columns.AddVisible(CheckMarkFieldName)
            _column.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
            _column.Caption = "Select"
        End If
        ' The tick column goes leftmost and is the only editable one: the view is made editable,
        ' but every other column is locked below.
        _column.VisibleIndex = 0
        _column.OptionsColumn.AllowEdit = True
        _view.OptionsBehavior.Editable = True
        For Each col As GridColumn In _view.Columns
            If col IsNot _column Then col.OptionsColumn.AllowEdit = False
        Next
    End Sub

    Public Sub SelectAll()
        _selection.Clear()
        ' Row handles 0 to DataRowCount - 1 are the data rows the view currently shows, so rows
        ' hidden by a filter are not ticked.
        For i As Integer = 0 To _view.DataRowCount - 1
            _selection.Add(CType(_view.GetRow(i), AddressDetail))
        Next
        ' RefreshData makes the grid ask for the unbound values again, so the boxes match the new
        ' selection.
        _view.RefreshData()
    End Sub

    Public Sub ClearSelection()
        _selection.Clear()
        _view.RefreshData()
    End Sub

    Private Sub _view_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles _view.CustomUnboundColumnData
        If e.Column IsNot _column Then Exit Sub
        Dim row As AddressDetail = CType(e.Row, AddressDetail)
        If e.IsGetData Then
            e.Value = _selection.Contains(row)
        ElseIf e.IsSetData Then
            ' Ticking a row that is already ticked adds nothing, so each row is in the list at
            ' most once; unticking removes it.
            If CBool(e.Value) Then
                If Not _selection.Contains(row) Then _selection.Add(row)
            Else
                _selection.Remove(row)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ticked label addresses, in the order they were ticked.
    ''' </summary>
    Public Function GetSelectedItems() As List(Of AddressDetail)
        ' A copy is returned, so changes the caller makes to it leave the grid's ticks alone.
        Return New List(Of AddressDetail)(_selection)
    End Function

    Private Shared Function ToAddressDetail(row As Object) As AddressDetail
        If TypeOf row Is Data.Address Then
            Dim a As Data.Address = CType(row, Data.Address)
            ' The title is looked up by the client's title key in the address's own session; an
            ' address with no client gets an empty title and empty names.
            Dim title As Data.Titles = If(a.Client Is Nothing, Nothing, a.Session.GetObjectByKey(Of Data.Titles)(a.Client.ClientTitleGUID))
            Return New AddressDetail With {
                .Title = If(title Is Nothing, "", title.Title),
                .FirstName = If(a.Client Is Nothing, "", a.Client.FirstName),
                .LastName = If(a.Client Is Nothing, "", a.Client.LastName),
                .AddressLine1 = a.AddressLine1,
                .AddressLine2 = a.AddressLine2,
                .SubUrb = If(a.Postcode Is Nothing, "", a.Postcode.Suburb),
                .State = If(a.Postcode Is Nothing OrElse a.Postcode.StateRegion Is Nothing, "", a.Postcode.StateRegion.StateRegion),
                .PostCode = If(a.Postcode Is Nothing, "", a.Postcode.Postcode_)}
        ElseIf TypeOf row Is Data.Referrers Then
            Dim r As Data.Referrers = CType(row, Data.Referrers)
            Return New AddressDetail With {
                .Title = r.ReferrerTitleText,
                .FirstName = r.ReferrerFirstName,
                .LastName = r.ReferrerLastName,
                .AddressLine1 = r.ReferrerAddressLine1,
                .AddressLine2 = r.ReferrerAddressLine2,
                .SubUrb = r.ReferrerSuburb,
                .State = r.ReferrerStateRegion,
                .PostCode = r.ReferrerPostcode}
        End If
        ' Any other row type gives Nothing, which the constructor drops.
        Return Nothing
    End Function

End Class
End Namespace
