' Maps rows of the HealthFundClaims table to an XPO object recording one claim: two status
' strings, four Decimal amounts, three timestamps, a transaction identifier and a digits string.
' Each claim is tied to one GeneralLedger entry through an association stored in the GLGUID
' column. AfterConstruction gives each new claim a random Guid key, because XPO does not generate
' it. The nested FieldsClass exposes property paths for CriteriaOperator queries. Its
' GeneralLedger member chains into GeneralLedger's own paths, so filters can reach the ledger
' entry's members.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("HealthFundClaims")>
    Partial Public Class HealthFundClaims
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) leaves key generation to code, which AfterConstruction supplies for new
        ''' objects.
        ''' </summary>
        Private fHealthFundClaimsGUID As Guid
        <Key(False)>
        Public Property HealthFundClaimsGUID() As Guid
            Get
                Return fHealthFundClaimsGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue takes the field ByRef and raises change notification named by
                ' the first argument, so renaming the property means renaming that string too.
                SetPropertyValue("HealthFundClaimsGUID", fHealthFundClaimsGUID, value)
            End Set
        End Property
        Private fGeneralLedger As GeneralLedger
        ''' <summary>
        ''' XPO pairs this reference with the GeneralLedger collection that carries the same
        ''' association name, so one ledger entry can hold many claims; the foreign key is written
        ''' to the GLGUID column.
        ''' </summary>
        <Association("GeneralLedger-HealthFundClaims"), Persistent("GLGUID")>
        Public Property GeneralLedger() As GeneralLedger
            Get
                Return fGeneralLedger
            End Get
            Set(ByVal value As GeneralLedger)
                SetPropertyValue("GeneralLedger", fGeneralLedger, value)
            End Set
        End Property
        Private fClaimStatus As String
        ''' <summary>
        ''' Size(50) caps the stored column at 50 characters; this class accepts any string up to
        ''' that length and does not restrict the status values.
        ''' </summary>
        <Size(50)>
        Public Property ClaimStatus() As String
            Get
                Return fClaimStatus
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClaimStatus", fClaimStatus, value)
            End Set
        End Property
        ''' <summary>
        ''' The four amounts are separate Decimal columns that nothing here derives from one
        ''' another, so callers set each one, and an unset amount reads as zero.
        ''' </summary>
        Private fClaimAmount As Decimal
        Public Property ClaimAmount() As Decimal
            Get
                Return fClaimAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ClaimAmount", fClaimAmount, value)
            End Set
        End Property
        Private fRebateAmount As Decimal
        Public Property RebateAmount() As Decimal
            Get
                Return fRebateAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("RebateAmount", fRebateAmount, value)
            End Set
        End Property
        Private fLoyaltyAmount As Decimal
        Public Property LoyaltyAmount() As Decimal
            Get
                Return fLoyaltyAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("LoyaltyAmount", fLoyaltyAmount, value)
            End Set
        End Property
        Private fBenefitAmount As Decimal
        Public Property BenefitAmount() As Decimal
            Get
                Return fBenefitAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("BenefitAmount", fBenefitAmount, value)
            End Set
        End Property
        Private fReconciliationClaimStatus As String
        ''' <summary>
        ''' A second status kept apart from ClaimStatus, with the same 50-character limit, so the
        ''' two can hold different values for one claim.
        ''' </summary>
        <Size(50)>
        Public Property ReconciliationClaimStatus() As String
            Get
                Return fReconciliationClaimStatus
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReconciliationClaimStatus", fReconciliationClaimStatus, value)
            End Set
        End Property
        ''' <summary>
        ''' DateTime is a value type, so an unassigned claim date reads as DateTime.MinValue rather
        ''' than Nothing; the same holds for the transaction and settlement times below.
        ''' </summary>
        Private fClaimDateTime As DateTime
        Public Property ClaimDateTime() As DateTime
            Get
                Return fClaimDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ClaimDateTime", fClaimDateTime, value)
            End Set
        End Property
        Private fTransactionID As String
        ''' <summary>
        ''' Size(100) fixes the column length for the transaction identifier.
        ''' </summary>
        <Size(100)>
        Public Property TransactionID() As String
            Get
                Return fTransactionID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TransactionID", fTransactionID, value)
            End Set
        End Property
        Private fTransactionDateTime As DateTime
        Public Property TransactionDateTime() As DateTime
            Get
                Return fTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("TransactionDateTime", fTransactionDateTime, value)
            End Set
        End Property
        Private fSettlementDateTime As DateTime
        Public Property SettlementDateTime() As DateTime
            Get
                Return fSettlementDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("SettlementDateTime", fSettlementDateTime, value)
            End Set
        End Property
        Private fHealthFundDigits As String
        ''' <summary>
        ''' Size(20) limits the stored digits string to 20 characters.
        ''' </summary>
        <Size(20)>
        Public Property HealthFundDigits() As String
            Get
                Return fHealthFundDigits
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HealthFundDigits", fHealthFundDigits, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Without an argument the object joins Session.DefaultSession, so it is loaded and
            ' saved through that shared session rather than one chosen by the caller.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            HealthFundClaimsGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides MPBaseObject's Fields; the shared FieldsClass is created on first read and
        ''' reused for every later call.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' These constants hold property names, not column names, so criteria refer to
            ''' GeneralLedger rather than GLGUID and to HealthFundClaimsGUID as the key.
            ''' </summary>
            Public Const HealthFundClaimsGUIDFieldName As String = "HealthFundClaimsGUID"
            Public Const GeneralLedgerFieldName As String = "GeneralLedger"
            Public Const ClaimStatusFieldName As String = "ClaimStatus"
            Public Const ClaimAmountFieldName As String = "ClaimAmount"
            Public Const RebateAmountFieldName As String = "RebateAmount"
            Public Const LoyaltyAmountFieldName As String = "LoyaltyAmount"
            Public Const BenefitAmountFieldName As String = "BenefitAmount"
            Public Const ReconciliationClaimStatusFieldName As String = "ReconciliationClaimStatus"
            Public Const ClaimDateTimeFieldName As String = "ClaimDateTime"
            Public Const TransactionIDFieldName As String = "TransactionID"
            Public Const TransactionDateTimeFieldName As String = "TransactionDateTime"
            Public Const SettlementDateTimeFieldName As String = "SettlementDateTime"
            Public Const HealthFundDigitsFieldName As String = "HealthFundDigits"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The propertyName passed here becomes the prefix that GetNestedName joins with a dot
            ''' before each member name; the parameterless form adds no prefix, so ClaimAmount stays
            ''' plain ClaimAmount.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property HealthFundClaimsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFundClaimsGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GeneralLedger() As Global.vellaLix.Data.GeneralLedger.FieldsClass
                Get
                    ' Builds GeneralLedger's FieldsClass with the prefix GeneralLedger, so adding
                    ' a ledger member gives a path of GeneralLedger dot that member, which reaches
                    ' across the association.
                    Return New Global.vellaLix.Data.GeneralLedger.FieldsClass(GetNestedName(GeneralLedgerFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClaimStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimAmount() As OperandProperty
                Get
                    ' Each read returns a new OperandProperty: plain ClaimAmount at top level, or
                    ' a prefixed path when this FieldsClass is nested under another type's paths.
                    Return New OperandProperty(GetNestedName(ClaimAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property RebateAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RebateAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property LoyaltyAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LoyaltyAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property BenefitAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BenefitAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property ReconciliationClaimStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReconciliationClaimStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property ClaimDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClaimDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property TransactionID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TransactionIDFieldName))
                End Get
            End Property
            Public ReadOnly Property TransactionDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TransactionDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property SettlementDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SettlementDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthFundDigits() As OperandProperty
                Get
                    ' Follows the same pattern as the other scalar paths; the constant must match
                    ' the HealthFundDigits property for criteria to resolve.
                    Return New OperandProperty(GetNestedName(HealthFundDigitsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
