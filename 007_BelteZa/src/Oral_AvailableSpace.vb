''' <summary>
''' Wraps ImageComboBoxEdit1's edit value in an Integer property, converting it on read and
''' assigning it unchanged on write.
''' </summary>
Public Class Oral_AvailableSpace
    Public Property EditValue() As Integer
        Get
            Return Me.ImageComboBoxEdit1.EditValue
        End Get
        Set(ByVal value As Integer)
            Me.ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
