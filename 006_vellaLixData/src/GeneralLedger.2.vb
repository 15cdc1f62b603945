Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Linq

Namespace vellaLix.Data
    Partial Public Class GeneralLedger
        ''' <summary>
        ''' The invoice's total: the sum of its items' totals (GST included).
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property InvoiceGrandTotal() As Decimal
            Get
                Return InvoicesItems.Sum(Function(i) i.ItemTotal)
            End Get
        End Property

        ''' <summary>
        ''' What has been paid on this invoice: the payment rows that name it in GLPaymentForGLGUID.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property InvoiceAmountPaid() As Decimal
            Get
                Return Payments.Sum(Function(p) p.AmountPaid)
            End Get
        End Property

        ''' <summary>
        ''' The invoice's columns of totals, as the invoice screen shows them: its items' prices,
        ''' discounts and GST, each times its quantity, and what has been paid.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property InvoiceSellPriceTotal() As Decimal
            Get
                Return InvoicesItems.Sum(Function(i) i.InvoiceItemSellPriceTotal)
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property InvoiceDiscountTotal() As Decimal
            Get
                Return InvoicesItems.Sum(Function(i) i.InvoiceItemDiscountTotal)
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property InvoiceGSTTotal() As Decimal
            Get
                Return InvoicesItems.Sum(Function(i) i.InvoiceItemGSTTotal)
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property InvoiceTotalPaid() As Decimal
            Get
                Return InvoiceAmountPaid
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property InvoiceBalanceOwing() As Decimal
            Get
                Return InvoiceGrandTotal - InvoiceAmountPaid
            End Get
        End Property

        ''' <summary>
        ''' The health fund rebate claimed on this invoice (sum over its HealthFundClaims).
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property InvoiceRebateTotal() As Decimal
            Get
                Return HealthFundClaims.Sum(Function(c) c.RebateAmount)
            End Get
        End Property

        <NonPersistent()>
        Public ReadOnly Property InvoiceLoyaltyTotal() As Decimal
            Get
                Return HealthFundClaims.Sum(Function(c) c.LoyaltyAmount)
            End Get
        End Property

        ''' <summary>
        ''' The gap the client pays after the fund's rebate and loyalty amounts, less what has
        ''' already been paid.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property InvoiceGapTotal() As Decimal
            Get
                Return InvoiceBalanceOwing - InvoiceRebateTotal - InvoiceLoyaltyTotal
            End Get
        End Property

        ''' <summary>
        ''' The status of the last health fund claim made through Tyro for this invoice, or an
        ''' empty string when none was made.
        ''' </summary>
        Public Function GetTyroClaimStatus() As String
            Dim last As HealthFundClaims = HealthFundClaims.OrderByDescending(Function(c) c.ClaimDateTime).FirstOrDefault()
            If last Is Nothing Then Return ""
            Return last.ClaimStatus
        End Function

        ''' <summary>
        ''' The referral of the invoice's first item that has an appointment with a referral.
        ''' </summary>
        Public Function GetReferral() As Referral
            Return InvoicesItems.Where(Function(i) i.Appointment IsNot Nothing AndAlso i.Appointment.AppointmentReferralGUID IsNot Nothing).Select(Function(i) i.Appointment.AppointmentReferralGUID).FirstOrDefault()
        End Function

        Public Function GetReferrer() As Referrers
            Dim r As Referral = GetReferral()
            If r Is Nothing Then Return Nothing
            Return r.Referrers
        End Function

        ''' <summary>
        ''' The practitioner's provider details at the invoice's location (an active row first).
        ''' </summary>
        Public Function GetProvider() As ProviderDetails
            Return New XPCollection(Of ProviderDetails)(Session, CriteriaOperator.Parse("[User.UserID] = ? And [Location.LocationID] = ?", GLPractitionerID, GLLocationID)).OrderByDescending(Function(p) p.Active).FirstOrDefault()
        End Function
    End Class
End Namespace
