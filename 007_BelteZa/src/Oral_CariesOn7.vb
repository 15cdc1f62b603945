''' <summary>
''' Gives callers ImageComboBoxEdit1's edit value as an Integer: reads convert it, and writes store
''' the given number directly.
''' </summary>
Public Class Oral_CariesOn7
    Public Property EditValue() As Integer
        Get
            Return Me.ImageComboBoxEdit1.EditValue
        End Get
        Set(ByVal value As Integer)
            Me.ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
