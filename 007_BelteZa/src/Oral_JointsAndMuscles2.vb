''' <summary>
''' Gives callers an integer EditValue whose getter and setter forward directly to
''' ImageComboBoxEdit1, so the property always reflects the combo's current value.
''' </summary>
Public Class Oral_JointsAndMuscles2
    Public Property EditValue As Integer
        Set(value As Integer)
            ImageComboBoxEdit1.EditValue = value
        End Set
        Get
            Return ImageComboBoxEdit1.EditValue
        End Get
    End Property
End Class
