''' <summary>
''' Wraps ImageComboBoxEdit1 behind an integer EditValue property; the getter and setter both go
''' directly to the combo's EditValue, with no separate stored copy.
''' </summary>
Public Class Oral_JointsAndMuscles1
    Public Property EditValue As Integer
        Set(value As Integer)
            ImageComboBoxEdit1.EditValue = value
        End Set
        Get
            Return ImageComboBoxEdit1.EditValue
        End Get
    End Property
End Class
