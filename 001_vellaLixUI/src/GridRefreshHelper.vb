Imports DevExpress.XtraGrid.Views.Grid

Namespace vellaLix.UI
''' <summary>
''' Keeps a grid's place across a reload of its data: SaveViewInfo remembers the focused and selected rows
''' (by the key field's value) and the top row; LoadViewInfo finds those rows again in the new data.
''' </summary>
Public Class GridRefreshHelper

    Private ReadOnly _view As GridView
    Private ReadOnly _keyFieldName As String
    Private _focusedKey As Object
    Private ReadOnly _selectedKeys As New ArrayList
    Private _topRowIndex As Integer

    Public Sub New(view As GridView, keyFieldName As String)
        _view = view
        _keyFieldName = keyFieldName
    End Sub

    Public Sub SaveViewInfo()
        _focusedKey = Nothing
        _selectedKeys.Clear()
        If _view.FocusedRowHandle >= 0 Then _focusedKey = _view.GetRowCellValue(_view.FocusedRowHandle, _keyFieldName)
        For Each rowHandle As Integer In _view.GetSelectedRows()
            If rowHandle >= 0 Then _selectedKeys.Add(_view.GetRowCellValue(rowHandle, _keyFieldName))
        Next
        _topRowIndex = _view.TopRowIndex
    End Sub

    Public Sub LoadViewInfo()
        _view.BeginUpdate()
        Try
            _view.ClearSelection()
            For rowHandle As Integer = 0 To _view.DataRowCount - 1
                Dim key As Object = _view.GetRowCellValue(rowHandle, _keyFieldName)
                If key Is Nothing Then Continue For
                If _focusedKey IsNot Nothing AndAlso key.Equals(_focusedKey) Then _view.FocusedRowHandle = rowHandle
                If _selectedKeys.Contains(key) Then _view.SelectRow(rowHandle)
            Next
            If _topRowIndex < _view.DataRowCount Then _view.TopRowIndex = _topRowIndex
        Finally
            _view.EndUpdate()
        End Try
    End Sub

End Class
End Namespace
