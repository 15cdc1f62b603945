' Stores each value through SetPropertyValue, as the stored classes do, so bound editors still
' receive change notifications, while the NonPersistent attribute keeps XPO from mapping a table
' or writing the object on commit. Two GeneralLedger references, a payment-method GUID next to a
' PayMethod value, the amounts and the terminal identifiers travel together in one object. No key
' is declared and AfterConstruction assigns nothing, so every value starts at its type default
' until the caller fills it in. The shared Fields instance still provides operands, including
' nested GeneralLedger paths for the two references.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The details of one payment being taken (method, amount, terminal, invoice and ledger entry), passed between the payment screens; not stored.
    ''' </summary>
    <NonPersistent()>
    Partial Public Class PaymentDetails
        Inherits MPBaseObject
        Private fInvoice As GeneralLedger
        ''' <summary>
        ''' Holds a GeneralLedger object, as GLRecord does; the two are told apart only by property
        ''' name, so code that reads them must not swap them.
        ''' </summary>
        <Persistent("InvoiceGLGUID")>
        Public Property Invoice() As GeneralLedger
            Get
                Return fInvoice
            End Get
            Set(ByVal value As GeneralLedger)
                SetPropertyValue("Invoice", fInvoice, value)
            End Set
        End Property
        Private fGLRecord As GeneralLedger
        <Persistent("GLGUID")>
        Public Property GLRecord() As GeneralLedger
            Get
                Return fGLRecord
            End Get
            Set(ByVal value As GeneralLedger)
                SetPropertyValue("GLRecord", fGLRecord, value)
            End Set
        End Property
        Private fMethod As Guid
        ''' <summary>
        ''' Method holds a GUID while PayMethodName holds a PayMethod value; nothing here keeps the
        ''' two consistent, so whoever sets one sets the other.
        ''' </summary>
        Public Property Method() As Guid
            Get
                Return fMethod
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Method", fMethod, value)
            End Set
        End Property
        Private fPayMethodName As PayMethod
        Public Property PayMethodName() As PayMethod
            Get
                Return fPayMethodName
            End Get
            Set(ByVal value As PayMethod)
                SetPropertyValue("PayMethodName", fPayMethodName, value)
            End Set
        End Property
        Private fPractitionerID As Integer
        Public Property PractitionerID() As Integer
            Get
                Return fPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("PractitionerID", fPractitionerID, value)
            End Set
        End Property
        ''' <summary>
        ''' Amount and CashOut are Decimal, so money sums avoid binary rounding; no sign or range
        ''' check is made, so negative values and zero pass through unchanged.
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
        Private fCashOut As Decimal
        Public Property CashOut() As Decimal
            Get
                Return fCashOut
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CashOut", fCashOut, value)
            End Set
        End Property
        Private fMID As String
        ''' <summary>
        ''' Sized at 50, like TID; both are plain strings and stay Nothing until they are set.
        ''' </summary>
        <Size(50)>
        Public Property MID() As String
            Get
                Return fMID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MID", fMID, value)
            End Set
        End Property
        Private fTID As String
        <Size(50)>
        Public Property TID() As String
            Get
                Return fTID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TID", fTID, value)
            End Set
        End Property
        Private fClientEntryTypeID As Integer
        ''' <summary>
        ''' ClientEntryTypeID, LocationID and ProcessedBy are stored exactly as given, and each is 0
        ''' when a caller leaves it unset.
        ''' </summary>
        Public Property ClientEntryTypeID() As Integer
            Get
                Return fClientEntryTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ClientEntryTypeID", fClientEntryTypeID, value)
            End Set
        End Property
        Private fLocationID As Integer
        Public Property LocationID() As Integer
            Get
                Return fLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LocationID", fLocationID, value)
            End Set
        End Property
        Private fProcessedBy As Integer
        Public Property ProcessedBy() As Integer
            Get
                Return fProcessedBy
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ProcessedBy", fProcessedBy, value)
            End Set
        End Property
        Private fTransactionType As TransactionType
        ''' <summary>
        ''' The property shares its name with its type; in the field declaration and in As clauses
        ''' the name resolves to the TransactionType type, not to this property.
        ''' </summary>
        Public Property TransactionType() As TransactionType
            Get
                Return fTransactionType
            End Get
            Set(ByVal value As TransactionType)
                SetPropertyValue("TransactionType", fTransactionType, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Places the object in the shared default session; nothing from it is written there,
            ' because the class is not persistent.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' Only the base setup runs; unlike the stored classes, no GUID is assigned, because
            ' there is no key property.
            MyBase.AfterConstruction()
        End Sub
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
            ''' SetPropertyValue and criteria both use these names; renaming a property without
            ''' updating its constant breaks filters built from Fields.
            ''' </summary>
            Public Const InvoiceFieldName As String = "Invoice"
            Public Const GLRecordFieldName As String = "GLRecord"
            Public Const MethodFieldName As String = "Method"
            Public Const PayMethodNameFieldName As String = "PayMethodName"
            Public Const PractitionerIDFieldName As String = "PractitionerID"
            Public Const AmountFieldName As String = "Amount"
            Public Const CashOutFieldName As String = "CashOut"
            Public Const MIDFieldName As String = "MID"
            Public Const TIDFieldName As String = "TID"
            Public Const ClientEntryTypeIDFieldName As String = "ClientEntryTypeID"
            Public Const LocationIDFieldName As String = "LocationID"
            Public Const ProcessedByFieldName As String = "ProcessedBy"
            Public Const TransactionTypeFieldName As String = "TransactionType"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Returns GeneralLedger fields nested under the path Invoice, so criteria can reach
            ''' the fields of the referenced ledger object.
            ''' </summary>
            Public ReadOnly Property Invoice() As Global.vellaLix.Data.GeneralLedger.FieldsClass
                Get
                    Return New Global.vellaLix.Data.GeneralLedger.FieldsClass(GetNestedName(InvoiceFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Works like Invoice but under the path GLRecord, so operands from the two branches
            ''' name different objects even when the trailing field is the same.
            ''' </summary>
            Public ReadOnly Property GLRecord() As Global.vellaLix.Data.GeneralLedger.FieldsClass
                Get
                    Return New Global.vellaLix.Data.GeneralLedger.FieldsClass(GetNestedName(GLRecordFieldName))
                End Get
            End Property
            Public ReadOnly Property Method() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MethodFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Exposed as a plain operand, so criteria compare the PayMethod value itself rather
            ''' than following a nested path.
            ''' </summary>
            Public ReadOnly Property PayMethodName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PayMethodNameFieldName))
                End Get
            End Property
            Public ReadOnly Property PractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PractitionerIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Amount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AmountFieldName))
                End Get
            End Property
            Public ReadOnly Property CashOut() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CashOutFieldName))
                End Get
            End Property
            Public ReadOnly Property MID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MIDFieldName))
                End Get
            End Property
            Public ReadOnly Property TID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientEntryTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientEntryTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ProcessedBy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ProcessedByFieldName))
                End Get
            End Property
            Public ReadOnly Property TransactionType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TransactionTypeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
