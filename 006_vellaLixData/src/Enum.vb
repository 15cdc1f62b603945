' Enumerations for SMS delivery results, tax code kinds and transaction kinds.
Imports DevExpress.Xpo

Namespace vellaLix.Data
		''' <summary>
		''' Codes are explicit and unordered; SMSReply at 100 lies outside the 0–11 run.
		''' </summary>
		Public Enum SMSResultCode
        Delivered = 3
        Received = 4
        ErrorWithMessage = 5
        Cancelled = 6
        ErrorDeliveringMessage = 7
        MessageExpired = 10
        Unknown = 0
        MessageUnknown = 1
        MessageQueued = 2
        AllOK = 8
        RoutingError = 9
        MessageQueuedForLaterDelivery = 11
        SMSReply = 100
    End Enum

    ''' <summary>
    ''' Values run implicitly from 0 to 7.
    ''' </summary>
    Public Enum TaxCodeType
        ImportDuty
        SalesTax
        GST_VAT
        InputTaxed
        Consolidated
        LuxuryCarTax
        WithholdingsTax
        NoABN_TFN
    End Enum
	Public Enum TransactionType
		All
		Payment
		Invoice
		Refund
		Credit
		Quote
		''' <summary>
		''' Aliases share their target's value, so None equals All and Fee equals Invoice (2).
		''' </summary>
		None = All
		GLPayment = Payment
		GLInvoice = Invoice
		GLRefund = Refund
		GLCredit = Credit
		GLQuote = Quote
		''' <summary>
		''' Follows GLQuote (5), so Bank is 6, Income 7 and Client 8.
		''' </summary>
		Bank
		Income
		Client
		TaxInvoice = Invoice
		Fee = Invoice
		InvoiceQuote = Quote
	End Enum
End Namespace
