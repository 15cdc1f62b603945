''' <summary>
''' Wraps ImageComboBoxEdit1 so that callers read and set its selected value as an Integer,
''' converted with CInt on read.
''' </summary>
Public Class Oral_JointsAndMuscles3

    Public Property EditValue As Integer
        Get
            Return CInt(ImageComboBoxEdit1.EditValue)
        End Get
        Set(ByVal Value As Integer)
            ImageComboBoxEdit1.EditValue = Value
        End Set
    End Property
End Class
