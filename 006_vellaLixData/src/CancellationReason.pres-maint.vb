Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' A reason no longer offered, as the cancellation reasons grid edits it.
    ''' </summary>
    Partial Public Class CancellationReason
        Private fCancellationReasonInactive As Boolean
        Public Property CancellationReasonInactive() As Boolean
            Get
                Return fCancellationReasonInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CancellationReasonInactive", fCancellationReasonInactive, value)
            End Set
        End Property
    End Class
End Namespace
