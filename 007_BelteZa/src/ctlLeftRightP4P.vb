''' <summary>
''' Combines the chkL and chkR check boxes into one integer code, shown under a caption label. The
''' setter maps 0 to neither box, 1 to left only, 2 to right only and 3 to both, then raises
''' EditValueChanged. The getter sums the CInt of each box's EditValue. Toggling either box
''' reassigns EditValue from that sum, so listeners hear every click.
''' </summary>
Public Class ctlLeftRightP4P

    Public Event EditValueChanged()
    Private _editValue As Integer = 0
    Public Property EditValue As Integer
        Get
            Return CInt(chkL.EditValue) + CInt(chkR.EditValue)
        End Get
        Set(value As Integer)
            ' Values outside 0 to 3 match no case and leave both boxes unchanged, yet the event
            ' below is still raised.
            Select Case value
                Case 0
                    chkL.Checked = False
                    chkR.Checked = False
                Case 1
                    chkL.Checked = True
                    chkR.Checked = False
                Case 2
                    chkL.Checked = False
                    chkR.Checked = True
                Case 3
                    chkL.Checked = True
                    chkR.Checked = True
            End Select
            RaiseEvent EditValueChanged()
        End Set
    End Property
    Public Property Caption As String
        Get
            Return ctlLabel.Text
        End Get
        Set(value As String)
            ctlLabel.Text = value
        End Set
    End Property

    Private Sub chkbox_CheckedChanged(sender As Object, e As EventArgs) Handles chkR.CheckedChanged, chkL.CheckedChanged
        EditValue = CInt(chkL.EditValue) + CInt(chkR.EditValue)
    End Sub


End Class
