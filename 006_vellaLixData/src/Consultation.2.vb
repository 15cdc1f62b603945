Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Consultation
        ''' <summary>
        ''' True when every memo field (CText1 to CText65) is empty.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property TextFieldsAreEmpty() As Boolean
            Get
                For i As Integer = 1 To 65
                    If Not String.IsNullOrEmpty(CStr(GetMemberValue("CText" & i))) Then Return False
                Next
                Return True
            End Get
        End Property
    End Class
End Namespace
