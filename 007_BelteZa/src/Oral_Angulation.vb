''' <summary>
''' Exposes ImageComboBoxEdit1's edit value as an Integer: reads convert it, and writes pass
''' straight through.
''' </summary>
Public Class Oral_Angulation
    Public Property EditValue() As Integer
        Get
            Return Me.ImageComboBoxEdit1.EditValue
        End Get
        Set(ByVal value As Integer)
            Me.ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
