''' <summary>
''' Lets a left side and a right side be picked with two check boxes, each with its own value text,
''' and exposes the pick as one integer code. Toggling a box goes through EditValue, which sets the
''' boxes again and raises EditValueChanged. Unchecking a side blanks its value text, and typing a
''' value other than empty or "0" checks that side.
''' </summary>
Public Class ctlLeftRight

    Public Event EditValueChanged()

    Dim _editValue As Integer = 0

    Public Property EditValue() As Integer
        Get
            Return CInt(chkL.EditValue) + CInt(chkR.EditValue)
        End Get
        Set(ByVal value As Integer)
            ' Codes are 0 for none, 1 for left only, 2 for right only and 3 for both. Any other
            ' value leaves the boxes as they are but still raises the event.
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
        ' Going through the setter rather than the field raises EditValueChanged on every toggle.
        EditValue = CInt(chkL.EditValue) + CInt(chkR.EditValue)
        If Not chkL.Checked Then
            CtlAMDP_Left.Value = ""
        End If
        If Not chkR.Checked Then
            CtlAMDP_Right.Value = ""
        End If
    End Sub
    Property AMDP_Left As String
        Get
            Return CtlAMDP_Left.Value
        End Get
        Set(value As String)
            CtlAMDP_Left.Value = value
        End Set
    End Property
    Property AMDP_Right As String
        Get
            Return CtlAMDP_Right.Value
        End Get
        Set(value As String)
            CtlAMDP_Right.Value = value
        End Set
    End Property
    Private Sub CtlAMDP_Left_EditValueChanged() Handles CtlAMDP_Left.EditValueChanged
        ' Clearing the text or entering "0" unchecks the side; any other text checks it.
        chkL.Checked = Not (String.IsNullOrEmpty(AMDP_Left) Or AMDP_Left = "0")
    End Sub

    Private Sub CtlAMDP_Right_EditValueChanged() Handles CtlAMDP_Right.EditValueChanged
        chkR.Checked = Not (String.IsNullOrEmpty(AMDP_Right) Or AMDP_Right = "0")
    End Sub
End Class
