Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Referral
        ''' <summary>
        ''' The referrer's full name, empty when the referral has no referrer.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ReferrersReferrerFullName() As String
            Get
                If Referrers Is Nothing Then Return ""
                Return Referrers.ReferrerFullName
            End Get
        End Property
    End Class
End Namespace
