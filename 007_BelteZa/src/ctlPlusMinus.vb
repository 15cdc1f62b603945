Imports DevExpress.XtraEditors

Public Class ctlPlusMinus

    Public Event EditValueChanged()
    Private _EditValue As Integer

    ''' <summary>
    ''' Holds 1 for "+", 2 for "-", or -1 when cleared.
    ''' </summary>
    Public Property EditValue() As Integer
        Get
            Return _EditValue
        End Get
        Set(ByVal value As Integer)
            ' Detached so the assignment below does not re-enter this setter through the radio
            ' group's handler; reattached afterwards.
            RemoveHandler rgrpPlusMinus.EditValueChanged, AddressOf rgrpPlusMinus_EditValueChanged
            Me._EditValue = value
            rgrpPlusMinus.EditValue = _EditValue
            ' Raised on every assignment, even an unchanged value.
            RaiseEvent EditValueChanged()
            AddHandler rgrpPlusMinus.EditValueChanged, AddressOf rgrpPlusMinus_EditValueChanged
        End Set
    End Property

    Private Sub rgrpPlusMinus_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpPlusMinus.EditValueChanged
        Me.EditValue = CInt(rgrpPlusMinus.EditValue)
    End Sub

    Private Sub rgrpPlusMinus_KeyDown(sender As Object, e As KeyEventArgs) Handles rgrpPlusMinus.KeyDown
        If e.KeyCode = Keys.Delete Then
            'Send negative value so calling code will know to 
            'handle like Null, which would be sent if ctl was checkedit control
            Me.EditValue = -1
        End If
    End Sub
End Class
