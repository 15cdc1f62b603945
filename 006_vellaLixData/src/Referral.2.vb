Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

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

        ''' <summary>
        ''' Visits left on the referral: the visits it allows less those used.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property EAPReferralQtyRemaining() As Integer
            Get
                Return ReferralDurationNoOfVisits - EAPReferralQtyUsed
            End Get
        End Property

        ''' <summary>
        ''' Appointments this year under this referral that were not cancelled.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property AppointmentsThisYear() As Integer
            Get
                Return CInt(Session.Evaluate(Of Appointments)(CriteriaOperator.Parse("Count()"),
                    CriteriaOperator.Parse("[AppointmentReferralGUID.ReferralGUID] = ? And [AppointmentCancelled] = False And GetYear([AppointmentDate]) = ?", ReferralGUID, Today.Year)))
            End Get
        End Property
    End Class
End Namespace
