' Describes a per-merchant, per-payment-type payment summary as an XPO class that NonPersistent
' keeps from being mapped to a table; its four properties match the columns GetData returns.
' GetData runs its own aggregate SQL through ViewData.DataViewFromSql. The SQL filters on a
' transaction timestamp over a half-open range and sums both the ledger amount and the terminal
' amount. The nested FieldsClass, reached through the shared Fields property, names the same four
' columns for binding and criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Payments with their payment type and, for EFTPOS payments, the terminal's merchant and amount; GetData totals them per merchant and payment type.
    ''' </summary>
    <NonPersistent()>
    Partial Public Class vwDailyTransactionSummary
        Inherits MPBaseObject
        ''' <summary>
        ''' Up to 50 characters. Under the GROUP BY in GetData, rows whose MerchantID is NULL all
        ''' fall into a single group per payment type.
        ''' </summary>
        Private fMerchantID As String
        <Size(50)>
        Public Property MerchantID() As String
            Get
                Return fMerchantID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MerchantID", fMerchantID, value)
            End Set
        End Property
        Private fPaymentType As String
        <Size(50)>
        Public Property PaymentType() As String
            Get
                Return fPaymentType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PaymentType", fPaymentType, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps summed money exact to the cent.
        ''' </summary>
        Private fAmount As Decimal
        Public Property Amount() As Decimal
            Get
                Return fAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Amount", fAmount, value)
            End Set
        End Property
        Private fTyroAmount As Decimal
        Public Property TyroAmount() As Decimal
            Get
                Return fTyroAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("TyroAmount", fTyroAmount, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Attaches to the shared Session.DefaultSession.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The totals of the payments from fromDate up to (not including) toDate, per merchant and
        ''' payment type: the ledger amount and the amount the EFTPOS terminal took.
        ''' </summary>
        Public Shared Function GetData(ByVal fromDate As Date, ByVal toDate As Date) As XPDataView
            ' For a whole day, pass fromDate = D and toDate = D.AddDays(1); this covers all of day
            ' D from midnight, while a payment stamped exactly at D.AddDays(1) falls in the next
            ' day's call. Two payments of 50.00 and 30.00 with the same merchant and payment type
            ' come back as one row totalling 80.00. SUM over a group whose values are all NULL
            ' returns NULL, not 0.
            Return ViewData.DataViewFromSql(GetType(vwDailyTransactionSummary),
                "SELECT MerchantID, PaymentType, SUM(Amount), SUM(TyroAmount) FROM vwDailyTransactionSummary " &
                "WHERE GLTransactionDateTime >= @p0 AND GLTransactionDateTime < @p1 GROUP BY MerchantID, PaymentType ORDER BY MerchantID, PaymentType", fromDate, toDate)
        End Function
        ''' <summary>
        ''' Created on the first read of Fields and then reused; Shadows hides the base class's
        ''' Fields.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Names of the four summary columns, matching the properties above.
            ''' </summary>
            Public Const MerchantIDFieldName As String = "MerchantID"
            Public Const PaymentTypeFieldName As String = "PaymentType"
            Public Const AmountFieldName As String = "Amount"
            Public Const TyroAmountFieldName As String = "TyroAmount"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property MerchantID() As OperandProperty
                Get
                    ' A new operand on every read, for criteria or bindings on the summary
                    ' columns.
                    Return New OperandProperty(GetNestedName(MerchantIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PaymentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property Amount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AmountFieldName))
                End Get
            End Property
            Public ReadOnly Property TyroAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TyroAmountFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
