' Exposes a DevExpress radio group's selection as an Integer EditValue, using -1 when nothing is
' selected (DBNull). A change in the group goes through its handler into the EditValue setter,
' which writes the value back to the group and raises this control's EditValueChanged.
Imports DevExpress.XtraEditors
Public Class ctl0123

    Public Event EditValueChanged()
    Private Sub rgrp0123_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles rgrp0123.EditValueChanged
        If IsDBNull(rgrp0123.EditValue) Then
            EditValue = -1
        Else
            EditValue = CInt(rgrp0123.EditValue)
        End If
    End Sub
    Public Property EditValue As Integer
        Get
            Return _EditValue
        End Get
        Set(value As Integer)
            ' The group handler is detached first so that the write-back below cannot re-enter it.
            ' The event is raised on every set, even when the value is unchanged.
            RemoveHandler rgrp0123.EditValueChanged, AddressOf rgrp0123_EditValueChanged
            _EditValue = value
            rgrp0123.EditValue = _EditValue
            RaiseEvent EditValueChanged()
            AddHandler rgrp0123.EditValueChanged, AddressOf rgrp0123_EditValueChanged
        End Set
    End Property
    Private _EditValue As Integer

    Private Sub rgrp0123_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rgrp0123.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Setting the group to -1 fires its handler, which is still attached here, so
            ' EditValue also becomes -1.
            rgrp0123.EditValue = -1
        End If
    End Sub

End Class
