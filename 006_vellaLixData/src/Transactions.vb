' Maps the store object vwTransactions to a GUID-keyed entry. Each entry has an integer id, a
' transaction type, two client GUIDs, a timestamp, an amount, an invoice status, a printed flag
' and an optional paid amount. AfterConstruction gives objects created in code a new GUID key, and
' every setter goes through SetPropertyValue for change tracking. FieldsClass supplies constants
' and operands for the first eight properties only, so criteria on InvoicePrinted or AmountPaid
' have to name those properties directly.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("vwTransactions")>
    Partial Public Class Transactions
        Inherits MPBaseObject
        Private fGLGUID As Guid
        ''' <summary>
        ''' GLGUID is the object's key, not GLID. XPO identifies and caches entries by this GUID.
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
        ''' <summary>
        ''' An ordinary integer column, separate from the key and not generated by XPO; it is 0
        ''' unless set or loaded.
        ''' </summary>
        Public Property GLID() As Integer
            Get
                Return fGLID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLID", fGLID, value)
            End Set
        End Property
        Private fGLTransactionTypeID As Integer
        Public Property GLTransactionTypeID() As Integer
            Get
                Return fGLTransactionTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLTransactionTypeID", fGLTransactionTypeID, value)
            End Set
        End Property
        Private fClientGUID As Guid
        ''' <summary>
        ''' ClientGUID and GLReferenceToClientGUID are raw GUIDs, not Client references. No client
        ''' object is loaded through them, and Guid.Empty is their unset value.
        ''' </summary>
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fGLReferenceToClientGUID As Guid
        Public Property GLReferenceToClientGUID() As Guid
            Get
                Return fGLReferenceToClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLReferenceToClientGUID", fGLReferenceToClientGUID, value)
            End Set
        End Property
        Private fGLTransactionDateTime As DateTime
        ''' <summary>
        ''' Non-nullable, so an unset timestamp holds DateTime.MinValue.
        ''' </summary>
        Public Property GLTransactionDateTime() As DateTime
            Get
                Return fGLTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("GLTransactionDateTime", fGLTransactionDateTime, value)
            End Set
        End Property
        Private fGLAmount As Decimal
        ''' <summary>
        ''' Decimal keeps exact base-10 amounts, so adding entries of 0.10 and 0.20 gives exactly
        ''' 0.30, with no binary rounding drift.
        ''' </summary>
        Public Property GLAmount() As Decimal
            Get
                Return fGLAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAmount", fGLAmount, value)
            End Set
        End Property
        Private fInvoiceStatus As Integer
        ''' <summary>
        ''' Stored as an integer code; it is 0 when unset.
        ''' </summary>
        Public Property InvoiceStatus() As Integer
            Get
                Return fInvoiceStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceStatus", fInvoiceStatus, value)
            End Set
        End Property
        ' The user confirmed the invoice printed (when the practice asks after printing).
        Private fInvoicePrinted As Boolean
        Public Property InvoicePrinted() As Boolean
            Get
                Return fInvoicePrinted
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("InvoicePrinted", fInvoicePrinted, value)
            End Set
        End Property
        ' What has been paid on the entry (its payment allocations); Nothing when none is.
        Private fAmountPaid As Decimal?
        ''' <summary>
        ''' Being nullable, it lifts VB arithmetic. GLAmount minus AmountPaid is Nothing whenever
        ''' AmountPaid is Nothing. With GLAmount 100, AmountPaid.GetValueOrDefault() gives 100 minus
        ''' 0, which is 100.
        ''' </summary>
        Public Property AmountPaid() As Decimal?
            Get
                Return fAmountPaid
            End Get
            Set(ByVal value As Decimal?)
                SetPropertyValue("AmountPaid", fAmountPaid, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds to Session.DefaultSession, so entries created this way belong to the shared
            ' default session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            GLGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Lazily creates one shared instance; later calls return the same object.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLIDFieldName As String = "GLID"
            Public Const GLTransactionTypeIDFieldName As String = "GLTransactionTypeID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const GLReferenceToClientGUIDFieldName As String = "GLReferenceToClientGUID"
            Public Const GLTransactionDateTimeFieldName As String = "GLTransactionDateTime"
            Public Const GLAmountFieldName As String = "GLAmount"
            Public Const InvoiceStatusFieldName As String = "InvoiceStatus"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Takes a prefix from an enclosing field set, so the operands below become paths
            ''' through that reference rather than bare names.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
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
            Public ReadOnly Property GLTransactionTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLReferenceToClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLReferenceToClientGUIDFieldName))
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
            Public ReadOnly Property InvoiceStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceStatusFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
