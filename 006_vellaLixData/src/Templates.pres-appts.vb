Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' A message template's subject line and whether it is the default of its kind (ContactTypeID).
    ''' </summary>
    Partial Public Class Templates
        Private fMessageSubjectLine As String
        <Size(255)>
        Public Property MessageSubjectLine() As String
            Get
                Return fMessageSubjectLine
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MessageSubjectLine", fMessageSubjectLine, value)
            End Set
        End Property
        Private fDefaultTemplate As Boolean
        Public Property DefaultTemplate() As Boolean
            Get
                Return fDefaultTemplate
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("DefaultTemplate", fDefaultTemplate, value)
            End Set
        End Property
    End Class
End Namespace
