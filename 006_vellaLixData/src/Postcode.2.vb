Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Postcode
        ''' <summary>
        ''' The state's name (from StateRegion), empty when the postcode has no state.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property StateText() As String
            Get
                If StateRegion Is Nothing Then Return ""
                Return StateRegion.StateRegion
            End Get
        End Property
    End Class
End Namespace
