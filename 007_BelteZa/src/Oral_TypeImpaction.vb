''' <summary>
''' Wraps ImageComboBoxEdit1 so its current value can be read and written as an integer, with each
''' get and set going directly to the control.
''' </summary>
Public Class Oral_TypeImpaction
    Public Property EditValue As Integer
        Get
            Return ImageComboBoxEdit1.EditValue
        End Get
        Set(value As Integer)
            ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
