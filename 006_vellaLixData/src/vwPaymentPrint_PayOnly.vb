' Maps rows of the vwPaymentPrint_PayOnly view, keyed by ledger entry Guid. Each row brings
' together the entry's number, time, amount, creator and payment type (both as a Guid and as a
' name), plus the client's Guid and names. GetData passes caller-supplied WHERE text to
' ViewData.Where and hands the result to ViewData.DataView, so the caller decides which payment
' rows come back. FieldsClass, shared through Fields, names all ten columns as constants and as
' criteria operands.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' One payment (a ledger entry) with its client and payment type, for printing the payment receipt.
    ''' </summary>
    <Persistent("vwPaymentPrint_PayOnly")>
    Partial Public Class vwPaymentPrint_PayOnly
        Inherits MPBaseObject
        Private fGLGUID As Guid
        ''' <summary>
        ''' Key(False) makes GLGUID the row identity, supplied by the view. GLID is held as a
        ''' separate integer alongside it.
        ''' </summary>
        <Key(False)>
        Public Property GLGUID() As Guid
            Get
                Return fGLGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLGUID", fGLGUID, value)
            End Set
        End Property
        Private fGLID As Integer
        Public Property GLID() As Integer
            Get
                Return fGLID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLID", fGLID, value)
            End Set
        End Property
        ''' <summary>
        ''' Time of the ledger entry as the view reports it. This class applies no conversion to it.
        ''' </summary>
        Private fGLTransactionDateTime As DateTime
        Public Property GLTransactionDateTime() As DateTime
            Get
                Return fGLTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("GLTransactionDateTime", fGLTransactionDateTime, value)
            End Set
        End Property
        ''' <summary>
        ''' Payment amount as the ledger entry records it. No sign or rounding is applied in this
        ''' class.
        ''' </summary>
        Private fGLAmount As Decimal
        Public Property GLAmount() As Decimal
            Get
                Return fGLAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAmount", fGLAmount, value)
            End Set
        End Property
        ''' <summary>
        ''' Integer identifier of whoever created the entry. The class stores only the number and
        ''' resolves no name for it.
        ''' </summary>
        Private fGLEntryCreatedBy As Integer
        Public Property GLEntryCreatedBy() As Integer
            Get
                Return fGLEntryCreatedBy
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLEntryCreatedBy", fGLEntryCreatedBy, value)
            End Set
        End Property
        ''' <summary>
        ''' The payment type appears twice: GLPaymentTypeGUID as the reference and PaymentType as
        ''' its text, both read from the same view row.
        ''' </summary>
        Private fGLPaymentTypeGUID As Guid
        Public Property GLPaymentTypeGUID() As Guid
            Get
                Return fGLPaymentTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLPaymentTypeGUID", fGLPaymentTypeGUID, value)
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
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fFirstName As String
        ''' <summary>
        ''' Size(100) declares a wider column for names than the 50 used for PaymentType.
        ''' </summary>
        <Size(100)>
        Public Property FirstName() As String
            Get
                Return fFirstName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FirstName", fFirstName, value)
            End Set
        End Property
        Private fLastName As String
        <Size(100)>
        Public Property LastName() As String
            Get
                Return fLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LastName", fLastName, value)
            End Set
        End Property
        ''' <summary>
        ''' Binds the object to the caller's session, the constructor XPO uses when it loads rows.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Falls back to XPO's shared Session.DefaultSession.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' XPO runs this only for new objects, not loaded ones. It adds nothing beyond the base
        ''' call.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The rows selected by the caller's WHERE clause.
        ''' </summary>
        Public Shared Function GetData(ByVal whereClause As String) As XPDataView
            ' whereClause goes through ViewData.Where before it reaches DataView. Any column names
            ' inside it must be the view's own, which the FieldsClass constants spell out.
            Return ViewData.DataView(GetType(vwPaymentPrint_PayOnly), ViewData.Where(whereClause))
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read and shared by all later callers.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Ten constants and ten operand properties, one pair for each mapped property. Rename both
        ''' together with the property.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLIDFieldName As String = "GLID"
            Public Const GLTransactionDateTimeFieldName As String = "GLTransactionDateTime"
            Public Const GLAmountFieldName As String = "GLAmount"
            Public Const GLEntryCreatedByFieldName As String = "GLEntryCreatedBy"
            Public Const GLPaymentTypeGUIDFieldName As String = "GLPaymentTypeGUID"
            Public Const PaymentTypeFieldName As String = "PaymentType"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const FirstNameFieldName As String = "FirstName"
            Public Const LastNameFieldName As String = "LastName"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
                    ' Each read builds a new OperandProperty, so a caller can keep or combine it
                    ' freely.
                    Return New OperandProperty(GetNestedName(GLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property GLEntryCreatedBy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLEntryCreatedByFieldName))
                End Get
            End Property
            Public ReadOnly Property GLPaymentTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLPaymentTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PaymentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property FirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FirstNameFieldName))
                End Get
            End Property
            Public ReadOnly Property LastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LastNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
