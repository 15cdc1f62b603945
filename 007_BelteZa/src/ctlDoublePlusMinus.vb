''' <summary>
''' Pairs a caption label with two child controls, ctlLeft and ctlRight, and mirrors each child's
''' selection into an Integer property. When a child raises EditValueChanged, its rgrpPlusMinus
''' value is read into LeftValue or RightValue. That setter writes the value back to the child and
''' raises this control's single EditValueChanged, whichever side changed.
''' </summary>
Public Class ctlDoublePlusMinus

    Public Event EditValueChanged()
    Public Property localCaption As String
        Get
            Return _caption
        End Get
        Set(value As String)
            _caption = value
            lblText.Text = _caption
        End Set
    End Property
    Private _caption As String = "Caption"

    Public Property LeftValue As Integer
        Get
            Return _leftValue
        End Get
        Set(value As Integer)
            ' The child handler is detached while writing so that pushing the value into ctlLeft
            ' cannot call back into this setter through the child's event.
            RemoveHandler ctlLeft.EditValueChanged, AddressOf ctlLeft_EditValueChanged

            _leftValue = value
            ctlLeft.EditValue = _leftValue
            RaiseEvent EditValueChanged()

            AddHandler ctlLeft.EditValueChanged, AddressOf ctlLeft_EditValueChanged
        End Set
    End Property
    Private _leftValue As Integer
    Public Property RightValue As Integer
        Get
            Return _rightValue
        End Get
        Set(value As Integer)
            RemoveHandler ctlRight.EditValueChanged, AddressOf ctlRight_EditValueChanged

            _rightValue = value
            ctlRight.EditValue = _rightValue
            RaiseEvent EditValueChanged()
            AddHandler ctlRight.EditValueChanged, AddressOf ctlRight_EditValueChanged
        End Set
    End Property
    Private _rightValue As Integer

    Private Sub ctlLeft_EditValueChanged() Handles ctlLeft.EditValueChanged
        ' This reads the child's inner group value directly instead of the child's EditValue
        ' property.
        LeftValue = CInt(ctlLeft.rgrpPlusMinus.EditValue)
    End Sub
    Private Sub ctlRight_EditValueChanged() Handles ctlRight.EditValueChanged
        RightValue = CInt(ctlRight.rgrpPlusMinus.EditValue)
    End Sub
End Class
