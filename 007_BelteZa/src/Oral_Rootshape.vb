''' <summary>
''' Passes an integer EditValue straight through to ImageComboBoxEdit1, so callers get and set the
''' control's current selection without keeping a separate copy.
''' </summary>
Public Class Oral_Rootshape

    Public Property EditValue As Integer
        Get
            Return ImageComboBoxEdit1.EditValue
        End Get
        Set(value As Integer)
            ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
