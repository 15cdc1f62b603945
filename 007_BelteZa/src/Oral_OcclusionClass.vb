''' <summary>
''' Passes an Integer through to ImageComboBoxEdit1.EditValue, and the getter converts the stored
''' value back with CInt.
''' </summary>
Public Class Oral_OcclusionClass

    Public Property EditValue As Integer
        Get
            Return CInt(ImageComboBoxEdit1.EditValue)
        End Get
        Set(ByVal Value As Integer)
            ImageComboBoxEdit1.EditValue = Value
        End Set
    End Property

End Class
