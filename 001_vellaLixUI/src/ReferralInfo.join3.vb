Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

Namespace vellaLix.UI

''' <summary>
''' The referral text shown with an appointment: which visit of the referral this appointment is
''' (its place among the referral's appointments by date), out of the visits the referral allows,
''' and the date the referral runs out when it has a duration in months.
''' </summary>
Public Class ReferralInfo

    Public ReadOnly Property ReferralInfoString As String

    Public Sub New(ByVal referral As Referral, ByVal appointmentGUID As Guid)
        Dim appointments As New XPCollection(Of Appointments)(referral.Session, CriteriaOperator.Parse("AppointmentReferralGUID = ?", referral.ReferralGUID), New SortProperty("AppointmentDate", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim visit As Integer = 0
        For i As Integer = 0 To appointments.Count - 1
            If appointments(i).AppointmentGUID = appointmentGUID Then visit = i + 1
        Next

        Dim text As New System.Text.StringBuilder("Ref:")
        If visit > 0 Then text.AppendFormat(" {0}", visit)
        If referral.ReferralDurationNoOfVisits > 0 Then text.AppendFormat(" of {0}", referral.ReferralDurationNoOfVisits)
        If referral.ReferralDurationMonths > 0 Then text.AppendFormat(" exp {0}", referral.ReferralDate.AddMonths(referral.ReferralDurationMonths).ToShortDateString())
        ReferralInfoString = text.ToString()
    End Sub

End Class

End Namespace
