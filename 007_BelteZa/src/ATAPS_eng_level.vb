''' <summary>
''' Wraps ImageComboBoxEdit1's value as text: an unset value reads as String.Empty, and any other
''' value is converted with CStr.
''' </summary>
Public Class ATAPS_eng_level
    Public Property EditValue As String
        Get
            If IsNothing(ImageComboBoxEdit1.EditValue) Then
                Return String.Empty
            Else
                Return CStr(ImageComboBoxEdit1.EditValue)
            End If

        End Get
        Set(value As String)
            ImageComboBoxEdit1.EditValue = value
        End Set
    End Property
End Class
