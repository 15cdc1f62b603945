''' <summary>
''' Exposes the embedded ImageComboBoxEdit1's current value as an integer, passing reads and writes
''' straight through to the control without keeping its own copy.
''' </summary>
Public Class Oral_Perio
    Public Property EditValue As Integer
        Get
            Return ImageComboBoxEdit1.EditValue
        End Get
        Set(value As Integer)
            ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
