' Adds a check-mark column to a DevExpress GridView and keeps the checked rows as a list of Users
' objects rather than row handles. Clicks, the Space key and the unbound column's set path all go
' through SelectRow or SelectGroup, which update the list and then call Invalidate to refresh the
' view. The custom-draw handlers paint check boxes in the column header and in group rows, and
' RowStyle highlights checked rows. A group's checked state is never stored; it is worked out from
' its child rows each time. Setting View detaches from the old grid before attaching to the new
' one, and attaching clears the selection.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Drawing
Imports System.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Drawing

Namespace vellaLix.UI
Public Class GridCheckMarksSelectionPL

    ' Fields...
    Protected _view As GridView
    ''' <summary>
    ''' Holds the row objects themselves and is searched with List.IndexOf, so a checked row stays
    ''' checked when sorting or grouping changes its handle.
    ''' </summary>
    Protected selection As List(Of vellaLix.Data.Users)
    Private column As DevExpress.XtraGrid.Columns.GridColumn
    Private edit As RepositoryItemCheckEdit
    ''' <summary>
    ''' Replaces the caller's list contents with a snapshot, so later changes to the selection do
    ''' not reach the caller.
    ''' </summary>
    Public Sub GetSelectedItems(ByVal listUserses As List(Of vellaLix.Data.Users))
        listUserses.Clear()
        For Each item As vellaLix.Data.Users In selection
            listUserses.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Padding applied on each side of the check box, so the column is the check box's best-fit
    ''' width plus 8 pixels.
    ''' </summary>
    Private Const CheckboxIndent As Integer = 4
    ' Initializes a new instance of the CheckMarksSelection class.
    Public Sub New()
        Me.selection = New List(Of vellaLix.Data.Users)()
    End Sub
    Public Sub New(ByVal view As GridView)
        Me.New()
        Me.View = view
    End Sub
    ''' <summary>
    ''' Looks for the column by its field name, so attaching to a view that already has a check-mark
    ''' column does not add a second one.
    ''' </summary>
    Private Function HasCheckboxAlready() As Boolean
        Dim i As Integer = 0
        For i = 0 To _view.Columns.Count - 1
            If _view.Columns(i).FieldName = "CheckMarkSelection" Then
                Return True
            End If
        Next
        Return False
    End Function
    Public ReadOnly Property CheckMarkColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Get
            Return column
        End Get
    End Property
    ' Gets the number of selected rows.
    Public ReadOnly Property SelectedCount() As Integer
        Get
            Return selection.Count
        End Get
    End Property
    ' Returns the selected row by row index.
    Public Function GetSelectedRow(ByVal index As Integer) As Object
        Return selection(index)
    End Function
    ' Returns the index of the given row within the selection.
    Public Function GetSelectedIndex(ByVal row As Object) As Integer
        ' Returns -1 when the row is not in the selection, which IsRowSelected relies on.
        Return selection.IndexOf(CType(row, vellaLix.Data.Users))
    End Function
    Public Sub ClearSelection()
        selection.Clear()
        Invalidate()
    End Sub

    ''' <summary>
    ''' Matches each UserID wrapped in parentheses; with "(3)(12)" users 3 and 12 are checked, and
    ''' user 1 is not, because "(1)" does not occur in that text.
    ''' </summary>
    Public Sub SelectSpecified(ByVal selectedPractitionersInString As String)
        selection.Clear()
        For row = 0 To _view.DataRowCount - 1
            If selectedPractitionersInString.Contains("(" & CType(_view.GetRow(row), vellaLix.Data.Users).UserID.ToString & ")") Then
                selection.Add(_view.GetRow(row))
            End If
        Next
        Invalidate()
    End Sub
    ' Selects all visible rows.
    Public Sub SelectAll()
        ' Clears the list first so rows that were already checked are not added twice.
        selection.Clear()
        For row As Integer = 0 To _view.DataRowCount - 1
            selection.Add(_view.GetRow(row))
        Next
        Invalidate()
    End Sub
    ' Selects or deselects the specified group row.
    Public Sub SelectGroup(ByVal rowHandle As Integer, ByVal [select] As Boolean)
        ' Rows under a nested group are passed invalidate False, so the view is refreshed once per
        ' group rather than once per row.
        If IsGroupRowSelected(rowHandle) AndAlso [select] Then
            Return
        End If
        For i As Integer = 0 To _view.GetChildRowCount(rowHandle) - 1
            Dim childRowHandle As Integer = _view.GetChildRowHandle(rowHandle, i)
            If _view.IsGroupRow(childRowHandle) Then
                SelectGroup(childRowHandle, [select])
            Else
                SelectRow(childRowHandle, [select], False)
            End If
        Next i
        Invalidate()
    End Sub
    ' Selects or deselects a data row having the specified handle.
    Public Sub SelectRow(ByVal rowHandle As Integer, ByVal [select] As Boolean)
        ' Public overload that always refreshes the view after the change.
        SelectRow(rowHandle, [select], True)
    End Sub
    ' Inverts rowHandle row selection.
    Public Sub InvertRowSelection(ByVal rowHandle As Integer)
        ' A handle is either a data row or a group row. A group toggles as a whole: if every child
        ' is checked, all are cleared; otherwise all are checked.
        If View.IsDataRow(rowHandle) Then
            SelectRow(rowHandle, Not IsRowSelected(rowHandle))
        End If
        If View.IsGroupRow(rowHandle) Then
            SelectGroup(rowHandle, Not IsGroupRowSelected(rowHandle))
        End If
    End Sub
    ' Returns whether all rows within a group are selected.
    Public Function IsGroupRowSelected(ByVal rowHandle As Integer) As Boolean
        ' Recurses through nested groups and returns False at the first unchecked child. A group
        ' with no children counts as checked.
        For i As Integer = 0 To _view.GetChildRowCount(rowHandle) - 1
            Dim childRowHandle As Integer = _view.GetChildRowHandle(rowHandle, i)
            If _view.IsGroupRow(childRowHandle) Then
                If IsGroupRowSelected(childRowHandle) Then
                    Continue For
                End If
                Return False
            Else
                If IsRowSelected(childRowHandle) Then
                    Continue For
                End If
                Return False
            End If
        Next i
        Return True
    End Function

    Public Function IsRowSelected(ByVal rowHandle As Integer) As Boolean
        ' Group handles have no row object, so their state comes from their children.
        If _view.IsGroupRow(rowHandle) Then
            Return IsGroupRowSelected(rowHandle)
        End If
        Dim row As Object = _view.GetRow(rowHandle)
        Return GetSelectedIndex(row) <> -1
    End Function

    ' Returns or sets the View currently processed by a CheckMarksSelection object.
    Public Property View() As GridView
        Get
            Return _view
        End Get
        Set(value As GridView)
            ' Assigning the same view again does nothing. Any other view is detached first, so
            ' event handlers are never attached twice.
            If _view Is value Then Return
            Detach()
            Attach(value)
        End Set
    End Property
    ' Called after the View property is changed, to attach required event handlers and modify appearance settings to incorporate a column with check marks.
    Protected Overridable Sub Attach(ByVal view As GridView)
        If view Is Nothing Then
            Return
        End If
        ' Selected objects belong to the previous view's data, so they are dropped.
        selection.Clear()
        _view = view
        ' The column is set up inside one BeginUpdate/EndUpdate pair. The Finally block makes sure
        ' EndUpdate runs even if setup fails.
        view.BeginUpdate()
        Try
            If Not HasCheckboxAlready() Then
                edit = TryCast(_view.GridControl.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
                column = view.Columns.Add()
                column.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                column.Visible = True
                column.VisibleIndex = 0
                column.FieldName = "CheckMarkSelection"
                column.Caption = "Mark"
                column.OptionsColumn.ShowCaption = False
                ' Editing is turned off so a click does not open an in-cell editor. Toggling is
                ' done by View_Click and view_KeyDown instead.
                column.OptionsColumn.AllowEdit = False
                column.OptionsColumn.AllowSize = False
                ' An unbound column has no source field; its values come from
                ' view_CustomUnboundColumnData.
                column.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                ' Needs edit to be assigned first, because the width is measured from it.
                column.Width = GetCheckBoxWidth()
                column.ColumnEdit = edit
            End If

            AddHandler view.Click, AddressOf View_Click
            AddHandler view.CustomDrawColumnHeader, AddressOf View_CustomDrawColumnHeader
            AddHandler view.CustomDrawGroupRow, AddressOf View_CustomDrawGroupRow
            AddHandler view.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
            AddHandler view.KeyDown, AddressOf view_KeyDown
            AddHandler view.RowStyle, AddressOf view_RowStyle
        Finally
            view.EndUpdate()
        End Try
    End Sub
    ' Called before the View property is set to another View, to detach all previously attached event handlers.
    Protected Overridable Sub Detach()
        If _view Is Nothing Then
            Return
        End If

        ' Releases the column and the repository item created in Attach, then unhooks every
        ' handler that Attach added.
        If column IsNot Nothing Then
            column.Dispose()
        End If
        If edit IsNot Nothing Then
            _view.GridControl.RepositoryItems.Remove(edit)
            edit.Dispose()
        End If

        RemoveHandler _view.Click, AddressOf View_Click
        RemoveHandler _view.CustomDrawColumnHeader, AddressOf View_CustomDrawColumnHeader
        RemoveHandler _view.CustomDrawGroupRow, AddressOf View_CustomDrawGroupRow
        RemoveHandler _view.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        RemoveHandler _view.KeyDown, AddressOf view_KeyDown
        RemoveHandler _view.RowStyle, AddressOf view_RowStyle
        _view = Nothing
    End Sub
    Protected Function GetCheckBoxWidth() As Integer
        ' Measures the editor's best-fit size using the shared default graphics. For example, a
        ' best fit of 14 pixels gives a column 22 pixels wide.
        Dim vi As CheckEditViewInfo = TryCast(edit.CreateViewInfo(), CheckEditViewInfo)
        Dim w As Integer = 0
        ' AddGraphics is paired with ReleaseGraphics in Finally, so the shared graphics are
        ' released even if measuring throws.
        GraphicsInfo.Default.AddGraphics(Nothing)
        Try
            w = vi.CalcBestFit(GraphicsInfo.Default.Graphics).Width
        Finally
            GraphicsInfo.Default.ReleaseGraphics()
        End Try
        Return w + CheckboxIndent * 2
    End Function

    Protected Sub DrawCheckBox(ByVal g As Graphics, ByVal r As Rectangle, ByVal Checked As Boolean)
        ' A fresh view info and painter are made on every call. The GraphicsCache wrapping g is
        ' disposed once painting is done.
        Dim vi As CheckEditViewInfo = TryCast(edit.CreateViewInfo(), CheckEditViewInfo)
        Dim painter As CheckEditPainter = TryCast(edit.CreatePainter(), CheckEditPainter)
        vi.EditValue = Checked
        vi.Bounds = r
        vi.CalcViewInfo(g)
        Dim info As New ControlGraphicsInfoArgs(vi, New GraphicsCache(g), r)
        painter.Draw(info)
        info.Cache.Dispose()
    End Sub
    Private Sub Invalidate()
        ' Closes any open editor, then uses an empty BeginUpdate/EndUpdate pair to make the view
        ' repaint. This reads the unbound values and row styles again.
        _view.CloseEditor()
        _view.BeginUpdate()
        _view.EndUpdate()
    End Sub
    ' Selects or deselects a data row with the specified handle. 
    ' The invalidate parameter specifies whether the view should be refreshed after changing the row selection.
    Private Sub SelectRow(ByVal rowHandle As Integer, ByVal [select] As Boolean, ByVal invalidate As Boolean)
        ' Returning when the state already matches keeps duplicates out of the list and skips a
        ' needless repaint.
        If IsRowSelected(rowHandle) = [select] Then
            Return
        End If
        Dim row As Object = _view.GetRow(rowHandle)
        If [select] Then
            selection.Add(CType(row, vellaLix.Data.Users))
        Else
            selection.Remove(CType(row, vellaLix.Data.Users))
        End If
        If invalidate Then
            Me.Invalidate()
        End If
    End Sub
    ' Processes the CustomUnboundColumnData event to provide data for the column with check marks.
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)
        If e.Column Is CheckMarkColumn Then
            ' Reads come from the selection list; writes go back through SelectRow. The
            ' list-source index is converted to a row handle first.
            If e.IsGetData Then
                e.Value = IsRowSelected(_view.GetRowHandle(e.ListSourceRowIndex))
            Else
                SelectRow(_view.GetRowHandle(e.ListSourceRowIndex), CBool(e.Value))
            End If
        End If
    End Sub
    ' Processes the KeyDown event to select a row on pressing the Space key.
    Private Sub view_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Space only toggles when the check-mark column has focus, so Space keeps its normal
        ' behaviour in other columns.
        If View.FocusedColumn Is column AndAlso e.KeyCode = Keys.Space Then
            InvertRowSelection(View.FocusedRowHandle)
        End If
    End Sub

    ' Handles the mouse events to provide the ability to select the record by clicking a check mark, 
    ' as well as select all/deselect all records by clicking the column header.
    Private Sub View_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Click gives no coordinates, so the cursor position is converted into grid coordinates
        ' and hit-tested.
        Dim ptGridClient As Point = _view.GridControl.PointToClient(Control.MousePosition)
        Dim info As GridHitInfo = _view.CalcHitInfo(ptGridClient)
        If info.Column Is column Then
            If info.InColumn Then
                ' The header toggles everything: with 5 data rows and 3 checked it checks all 5;
                ' with all 5 checked it clears them.
                If SelectedCount = _view.DataRowCount Then
                    ClearSelection()
                Else
                    SelectAll()
                End If
            End If
            If info.InRowCell Then
                InvertRowSelection(info.RowHandle)
            End If
        End If
        ' A click anywhere on a group row toggles the group, except on its expand button, which
        ' only expands or collapses it.
        If info.InRow AndAlso _view.IsGroupRow(info.RowHandle) AndAlso Not info.HitTest = GridHitTest.RowGroupButton Then
            InvertRowSelection(info.RowHandle)
        End If
    End Sub

    ' Handles the CustomDrawColumnHeader event to draw a check box within the column header.
    Private Sub View_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs)
        If e.Column Is column Then
            ' Clearing the inner elements stops the caption and sort glyph being drawn; the header
            ' background is painted before the check box.
            DirectCast(e.Info, HeaderObjectInfoArgs).InnerElements.Clear()
            e.Painter.DrawObject(e.Info)
            ' The header box is shown checked only when every data row is selected.
            DrawCheckBox(e.Graphics, e.Bounds, SelectedCount = _view.DataRowCount)
            e.Handled = True
        End If
    End Sub
    ' Handles the CustomDrawGroupRow event to draw a check box within a group row.
    Private Sub View_CustomDrawGroupRow(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs)
        Dim info As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        ' Two leading spaces make room for the check box drawn after the expand button.
        info.GroupText = "  " & info.GroupText.TrimStart()
        e.Info.Paint.FillRectangle(e.Graphics, e.Appearance.GetBackBrush(e.Cache), e.Bounds)
        e.Painter.DrawObject(e.Info)

        Dim r As Rectangle = info.ButtonBounds
        ' Moving the rectangle by its own width puts a check box the size of the expand button
        ' directly to its right.
        r.Offset(r.Width, 0)
        DrawCheckBox(e.Graphics, r, IsGroupRowSelected(e.RowHandle))
        e.Handled = True
    End Sub
    ' Processes the RowStyle event to set a color for the selected records.
    Private Sub view_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs)
        If IsRowSelected(e.RowHandle) Then
            ' System highlight colours make checked rows look like normally selected rows.
            e.Appearance.BackColor = SystemColors.Highlight
            e.Appearance.ForeColor = SystemColors.HighlightText
        End If
    End Sub
End Class
End Namespace
