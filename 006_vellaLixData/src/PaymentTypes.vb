' Maps each row of the PaymentTypes table to an XPO object that describes one way of paying, with
' an enabled flag, a refundable flag and an accounting code. New objects get a GUID key in
' AfterConstruction, and each setter goes through SetPropertyValue so the session saves only what
' changed. The shared Fields instance provides operands for criteria, such as filtering on Enabled
' to list the usable types.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("PaymentTypes")>
    Partial Public Class PaymentTypes
        Inherits MPBaseObject
        Private fPaymentTypeGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO never generates this value, so a new row gets the GUID assigned in
        ''' AfterConstruction unless a caller replaces it before saving.
        ''' </summary>
        <Key(False)>
        Public Property PaymentTypeGUID() As Guid
            Get
                Return fPaymentTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("PaymentTypeGUID", fPaymentTypeGUID, value)
            End Set
        End Property
        Private fPaymentType As String
        ''' <summary>
        ''' Fifty characters wide in the database, as AccountingCode is; strings are not trimmed
        ''' here.
        ''' </summary>
        <Size(50)>
        Public Property PaymentType() As String
            Get
                Return fPaymentType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PaymentType", fPaymentType, value)
            End Set
        End Property
        Private fEnabled As Boolean
        ''' <summary>
        ''' Booleans default to False, so a newly constructed payment type is disabled and not
        ''' refundable until a caller sets these flags.
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return fEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Enabled", fEnabled, value)
            End Set
        End Property
        Private fRefundable As Boolean
        Public Property Refundable() As Boolean
            Get
                Return fRefundable
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Refundable", fRefundable, value)
            End Set
        End Property
        Private fAccountingCode As String
        ''' <summary>
        ''' Free text; nothing here checks its format or whether it is unique.
        ''' </summary>
        <Size(50)>
        Public Property AccountingCode() As String
            Get
                Return fAccountingCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccountingCode", fAccountingCode, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses the shared default session, so the object is saved with that session rather
            ' than with any unit of work the caller holds.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            PaymentTypeGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built once, on first access, and shared by every later caller.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const PaymentTypeGUIDFieldName As String = "PaymentTypeGUID"
            Public Const PaymentTypeFieldName As String = "PaymentType"
            Public Const EnabledFieldName As String = "Enabled"
            Public Const RefundableFieldName As String = "Refundable"
            Public Const AccountingCodeFieldName As String = "AccountingCode"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property PaymentTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PaymentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentTypeFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Yields an operand for Enabled that can be compared with True in a criteria
            ''' expression to select only the enabled types.
            ''' </summary>
            Public ReadOnly Property Enabled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EnabledFieldName))
                End Get
            End Property
            Public ReadOnly Property Refundable() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RefundableFieldName))
                End Get
            End Property
            Public ReadOnly Property AccountingCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountingCodeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
