Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' A payment's allocations to invoices, for printing the payment receipt.
    ''' </summary>
    <Persistent("vwPaymentPrint_PayOnly")>
    Partial Public Class vwPaymentPrint_PayOnly
        Inherits MPBaseObject
        Private fGeneralLedgerPaymentGUID As Guid
        <Key(False)>
        Public Property GeneralLedgerPaymentGUID() As Guid
            Get
                Return fGeneralLedgerPaymentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GeneralLedgerPaymentGUID", fGeneralLedgerPaymentGUID, value)
            End Set
        End Property
        Private fGLGUID As Guid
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
        Private fGLTransactionDateTime As DateTime
        Public Property GLTransactionDateTime() As DateTime
            Get
                Return fGLTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("GLTransactionDateTime", fGLTransactionDateTime, value)
            End Set
        End Property
        Private fGLAmount As Decimal
        Public Property GLAmount() As Decimal
            Get
                Return fGLAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAmount", fGLAmount, value)
            End Set
        End Property
        Private fAmountPaid As Decimal
        Public Property AmountPaid() As Decimal
            Get
                Return fAmountPaid
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("AmountPaid", fAmountPaid, value)
            End Set
        End Property
        Private fInvoiceGLGUID As Guid
        Public Property InvoiceGLGUID() As Guid
            Get
                Return fInvoiceGLGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("InvoiceGLGUID", fInvoiceGLGUID, value)
            End Set
        End Property
        Private fInvoiceGLID As Integer
        Public Property InvoiceGLID() As Integer
            Get
                Return fInvoiceGLID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceGLID", fInvoiceGLID, value)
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
        Private fClientFirstLastName As String
        <Size(200)>
        Public Property ClientFirstLastName() As String
            Get
                Return fClientFirstLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClientFirstLastName", fClientFirstLastName, value)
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
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The rows selected by the caller's WHERE clause.
        ''' </summary>
        Public Shared Function GetData(ByVal whereClause As String) As XPDataView
            Return ViewData.DataView(GetType(vwPaymentPrint_PayOnly), ViewData.Where(whereClause))
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const GeneralLedgerPaymentGUIDFieldName As String = "GeneralLedgerPaymentGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLIDFieldName As String = "GLID"
            Public Const GLTransactionDateTimeFieldName As String = "GLTransactionDateTime"
            Public Const GLAmountFieldName As String = "GLAmount"
            Public Const AmountPaidFieldName As String = "AmountPaid"
            Public Const InvoiceGLGUIDFieldName As String = "InvoiceGLGUID"
            Public Const InvoiceGLIDFieldName As String = "InvoiceGLID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const ClientFirstLastNameFieldName As String = "ClientFirstLastName"
            Public Const PaymentTypeFieldName As String = "PaymentType"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property GeneralLedgerPaymentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GeneralLedgerPaymentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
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
            Public ReadOnly Property AmountPaid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AmountPaidFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceGLGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceGLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceGLID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceGLIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientFirstLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property PaymentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentTypeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
