''' <summary>
''' Wraps the rgrpAMDP radio group as a string-valued control. Value reads and writes the group
''' directly. EditValue keeps its own copy, pushes it into the group and raises EditValueChanged.
''' Changes made in the group and the Delete key both go through EditValue, so listeners are
''' notified of each one.
''' </summary>
Public Class ctlAMDP

    Public Event EditValueChanged()
    Public Property Value As String
        Get
            Return rgrpAMDP.EditValue
        End Get
        Set(value As String)
            rgrpAMDP.EditValue = value
        End Set
    End Property

    Private Sub rgrpAMDP_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpAMDP.EditValueChanged
        EditValue = rgrpAMDP.EditValue
    End Sub
    Private _editValue As String
    Public Property EditValue As String
        Get
            Return _editValue
        End Get
        Set(value As String)
            ' The handler is detached while writing to the group, because that write would
            ' otherwise re-enter this setter through rgrpAMDP_EditValueChanged.
            RemoveHandler rgrpAMDP.EditValueChanged, AddressOf rgrpAMDP_EditValueChanged
            _editValue = value
            rgrpAMDP.EditValue = _editValue
            RaiseEvent EditValueChanged()
            AddHandler rgrpAMDP.EditValueChanged, AddressOf rgrpAMDP_EditValueChanged
        End Set
    End Property

    Private Sub rgrpAMDP_KeyDown(sender As Object, e As KeyEventArgs) Handles rgrpAMDP.KeyDown
        If e.KeyCode = Keys.Delete Then EditValue = ""
    End Sub
End Class
