''' <summary>
''' Exposes the value of ImageComboBoxEdit1 as an Integer property, where reads pass through CInt
''' and writes assign it directly.
''' </summary>
Public Class Oral_MaxSinus

    Public Property EditValue As Integer
        Get
            Return CInt(ImageComboBoxEdit1.EditValue)
        End Get
        Set(ByVal Value As Integer)
            ImageComboBoxEdit1.EditValue = Value
        End Set
    End Property

End Class
