''' <summary>
''' Pairs a left and right child control, each holding an integer, under a caption label. Either
''' side's value goes through its property setter, whether code sets it or the child's change
''' handler copies in its radio group value, and that setter raises one shared EditValueChanged
''' event.
''' </summary>
Public Class ReflexesBase

    Public Event EditValueChanged()
    Dim _title As String = "Title"

    Public Property LeftValue() As Integer
        Get
            Return Ctl0123_Left.EditValue
        End Get
        Set(ByVal value As Integer)

            ' Detaching first means a change notice raised while the child value is written does
            ' not re-enter this setter.
            RemoveHandler Ctl0123_Left.EditValueChanged, AddressOf Ctl0123_Left_EditValueChanged
            Ctl0123_Left.EditValue = value
            RaiseEvent EditValueChanged()
            AddHandler Ctl0123_Left.EditValueChanged, AddressOf Ctl0123_Left_EditValueChanged

        End Set
    End Property
    Private Sub Ctl0123_Left_EditValueChanged() Handles Ctl0123_Left.EditValueChanged
        ' CInt throws if the radio group value is not numeric.
        LeftValue = CInt(Ctl0123_Left.rgrp0123.EditValue)
    End Sub

    Public Property RightValue() As Integer
        Get
            Return Ctl0123_Right.EditValue
        End Get
        Set(ByVal value As Integer)

            RemoveHandler Ctl0123_Right.EditValueChanged, AddressOf Ctl0123_Right_EditValueChanged
            Ctl0123_Right.EditValue = value
            RaiseEvent EditValueChanged()
            AddHandler Ctl0123_Right.EditValueChanged, AddressOf Ctl0123_Right_EditValueChanged

        End Set
    End Property
    Private Sub Ctl0123_Right_EditValueChanged() Handles Ctl0123_Right.EditValueChanged
        RightValue = CInt(Ctl0123_Right.rgrp0123.EditValue)
    End Sub



    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            LabelControl1.Text = _title
        End Set
    End Property
End Class
