''' <summary>
''' Passes an integer EditValue straight through to ImageComboBoxEdit1, so setting it changes the
''' combo's selection and reading it returns the combo's value.
''' </summary>
Public Class Oral_Height
    Public Property EditValue As Integer
        Set(value As Integer)
            ImageComboBoxEdit1.EditValue = value
        End Set
        Get
            Return ImageComboBoxEdit1.EditValue
        End Get
    End Property
End Class
