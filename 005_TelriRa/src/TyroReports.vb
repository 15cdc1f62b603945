' Maps two report documents, a reconciliation detail and a reconciliation summary, onto classes
' that XmlSerializer can read and write. Each has a root class that carries the merchant,
' terminal, business day and total as attributes, plus an array of child records. Deserializing
' fills the root first, then creates one child object for each repeated element. Every value sits
' in a private backing field behind a plain property, so the classes hold no logic beyond the XML
' mapping. The root namespace is empty, so the XML elements must be unqualified.
Imports System.Xml.Serialization
Imports System.Xml.Schema

' Reconciliation Detail

''reconciliation-detail
<XmlType(AnonymousType:=True)>
<XmlRoot("reconciliation-detail", Namespace:="", IsNullable:=False)>
Public Class reconciliationdetail

    ''' <summary>
    ''' Each transaction element directly under the root becomes one array entry; XmlElement on an
    ''' array means the items are not wrapped in a container element.
    ''' </summary>
    Private transactionField() As reconciliationdetailTransaction

    ''' <summary>
    ''' The mid and tid values are read as Integer, so an attribute value that is not a whole number
    ''' makes XmlSerializer fail the whole deserialization.
    ''' </summary>
    Private midField As Integer

    Private terminalbusinessdayField As Date

    Private tidField As Integer

    Private totalField As Decimal

    <XmlElement("transaction")>
    Public Property transaction() As reconciliationdetailTransaction()
        Get
            Return Me.transactionField
        End Get
        Set(value As reconciliationdetailTransaction())
            Me.transactionField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property mid() As Integer
        Get
            Return Me.midField
        End Get
        Set(value As Integer)
            Me.midField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType date maps this to xs:date, so only the calendar day is read or written; any time
    ''' part of the Date is dropped on output.
    ''' </summary>
    <XmlAttribute("terminal-business-day", DataType:="date")>
    Public Property terminalbusinessday() As Date
        Get
            Return Me.terminalbusinessdayField
        End Get
        Set(value As Date)
            Me.terminalbusinessdayField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property tid() As Integer
        Get
            Return Me.tidField
        End Get
        Set(value As Integer)
            Me.tidField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property total() As Decimal
        Get
            Return Me.totalField
        End Get
        Set(value As Decimal)
            Me.totalField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one row of the detail report. AnonymousType gives it no named XML type of its own, so it
''' is only ever seen as the transaction element.
''' </summary>
<XmlType(AnonymousType:=True)>
Public Class reconciliationdetailTransaction

    Private amountField As Decimal

    Private cardtypeField As String

    Private merchantreferenceField As String

    Private settlementdateField As Date

    ''' <summary>
    ''' Kept as raw text rather than a Date, so the attribute value passes through unchanged with no
    ''' date parsing or format check.
    ''' </summary>
    Private transactionlocaldatetimeField As String

    Private typeField As String

    Private tyroreferenceField As String

    <XmlAttribute()>
    Public Property amount() As Decimal
        Get
            Return Me.amountField
        End Get
        Set(value As Decimal)
            Me.amountField = value
        End Set
    End Property

    <XmlAttribute("card-type")>
    Public Property cardtype() As String
        Get
            Return Me.cardtypeField
        End Get
        Set(value As String)
            Me.cardtypeField = value
        End Set
    End Property

    <XmlAttribute("merchant-reference")>
    Public Property merchantreference() As String
        Get
            Return Me.merchantreferenceField
        End Get
        Set(value As String)
            Me.merchantreferenceField = value
        End Set
    End Property

    <XmlAttribute("settlement-date", DataType:="date")>
    Public Property settlementdate() As Date
        Get
            Return Me.settlementdateField
        End Get
        Set(value As Date)
            Me.settlementdateField = value
        End Set
    End Property

    <XmlAttribute("transaction-local-date-time")>
    Public Property transactionlocaldatetime() As String
        Get
            Return Me.transactionlocaldatetimeField
        End Get
        Set(value As String)
            Me.transactionlocaldatetimeField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set(value As String)
            Me.typeField = value
        End Set
    End Property

    <XmlAttribute("tyro-reference")>
    Public Property tyroreference() As String
        Get
            Return Me.tyroreferenceField
        End Get
        Set(value As String)
            Me.tyroreferenceField = value
        End Set
    End Property
End Class

''reconciliation-summary 
<XmlType(AnonymousType:=True)>
<XmlRoot("reconciliation-summary", Namespace:="", IsNullable:=False)>
Public Class reconciliationsummary

    ''' <summary>
    ''' Each card element under the summary root becomes one entry in this array, in document order,
    ''' with no wrapper element.
    ''' </summary>
    Private cardField() As reconciliationsummaryCard

    Private midField As Integer

    Private terminalbusinessdayField As Date

    Private tidField As Integer

    Private totalField As Decimal

    <XmlElement("card")>
    Public Property card() As reconciliationsummaryCard()
        Get
            Return Me.cardField
        End Get
        Set(value As reconciliationsummaryCard())
            Me.cardField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property mid() As Integer
        Get
            Return Me.midField
        End Get
        Set(value As Integer)
            Me.midField = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same xs:date mapping as the detail report, so both business days round-trip as
    ''' dates only.
    ''' </summary>
    <XmlAttribute("terminal-business-day", DataType:="date")>
    Public Property terminalbusinessday() As Date
        Get
            Return Me.terminalbusinessdayField
        End Get
        Set(value As Date)
            Me.terminalbusinessdayField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property tid() As Integer
        Get
            Return Me.tidField
        End Get
        Set(value As Integer)
            Me.tidField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property total() As Decimal
        Get
            Return Me.totalField
        End Get
        Set(value As Decimal)
            Me.totalField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the per-card figures of the summary report. Purchases, refunds and total are Decimal, so
''' their attribute text must parse as a number or deserialization fails.
''' </summary>
<XmlType(AnonymousType:=True)>
Public Class reconciliationsummaryCard

    Private purchasesField As Decimal

    Private refundsField As Decimal

    Private totalField As Decimal

    Private typeField As String

    Private cashoutField As Decimal

    ''' <summary>
    ''' Pairs with cashout through the XmlSerializer Specified naming rule. When reading, it becomes
    ''' True only if a cash-out attribute was present. When writing, cashout is emitted only while
    ''' this flag is True. A newly built card therefore omits cash-out until the flag is set, and an
    ''' absent cash-out can be told apart from a zero one.
    ''' </summary>
    Private cashoutFieldSpecified As Boolean

    <XmlAttribute()>
    Public Property purchases() As Decimal
        Get
            Return Me.purchasesField
        End Get
        Set(value As Decimal)
            Me.purchasesField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property refunds() As Decimal
        Get
            Return Me.refundsField
        End Get
        Set(value As Decimal)
            Me.refundsField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property total() As Decimal
        Get
            Return Me.totalField
        End Get
        Set(value As Decimal)
            Me.totalField = value
        End Set
    End Property

    <XmlAttribute()>
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set(value As String)
            Me.typeField = value
        End Set
    End Property

    <XmlAttribute("cash-out")>
    Public Property cashout() As Decimal
        Get
            Return Me.cashoutField
        End Get
        Set(value As Decimal)
            Me.cashoutField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag itself out of the XML, so it never appears as an attribute.
    ''' </summary>
    <XmlIgnore()>
    Public Property cashoutSpecified() As Boolean
        Get
            Return Me.cashoutFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cashoutFieldSpecified = value
        End Set
    End Property
End Class
