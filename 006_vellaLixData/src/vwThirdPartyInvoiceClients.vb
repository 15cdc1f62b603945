' Maps the database object vwThirdPartyInvoiceClients through XPO to rows keyed by
' InvoiceItemGUID. Each row carries GLGUID and GLID, the invoice's ThirdPartyGUID, status and
' date, and the client the item refers to. GetList returns the rows for one GLGUID as an XPView
' built by ViewData.View. The shared Fields instance supplies OperandProperty operands with the
' same column names for building criteria. Every setter passes through SetPropertyValue under the
' property's own name, so changes are reported by that name.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Invoices with each client their items refer to (InvoiceItemReferencedClientGUID); ThirdPartyGUID is the invoice's own client, the third party billed.
    ''' </summary>
    <Persistent("vwThirdPartyInvoiceClients")>
    Partial Public Class vwThirdPartyInvoiceClients
        Inherits MPBaseObject
        Private fInvoiceItemGUID As Guid
        ''' <summary>
        ''' Key(False) makes InvoiceItemGUID the key, but XPO does not generate it, so the value
        ''' always comes from the view itself.
        ''' </summary>
        <Key(False)>
        Public Property InvoiceItemGUID() As Guid
            Get
                Return fInvoiceItemGUID
            End Get
            Set(ByVal value As Guid)
                ' The name string must stay equal to the property name and to
                ' InvoiceItemGUIDFieldName, because criteria and views refer to the column by that
                ' same text.
                SetPropertyValue("InvoiceItemGUID", fInvoiceItemGUID, value)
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
        Private fThirdPartyGUID As Guid
        Public Property ThirdPartyGUID() As Guid
            Get
                Return fThirdPartyGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ThirdPartyGUID", fThirdPartyGUID, value)
            End Set
        End Property
        Private fInvoiceStatus As Integer
        Public Property InvoiceStatus() As Integer
            Get
                Return fInvoiceStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceStatus", fInvoiceStatus, value)
            End Set
        End Property
        Private fInvoiceDate As DateTime
        Public Property InvoiceDate() As DateTime
            Get
                Return fInvoiceDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("InvoiceDate", fInvoiceDate, value)
            End Set
        End Property
        Private fInvoiceItemReferencedClientGUID As Guid
        Public Property InvoiceItemReferencedClientGUID() As Guid
            Get
                Return fInvoiceItemReferencedClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("InvoiceItemReferencedClientGUID", fInvoiceItemReferencedClientGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Use this constructor when the caller already holds a Session or unit of work, so the row
        ''' belongs to that session.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' With no session argument, the object is attached to XPO's static DefaultSession, not
            ' to any unit of work the caller may hold.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' XPO calls AfterConstruction only for newly created objects, never for rows loaded
            ' from the database; nothing is added here beyond the base behaviour.
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The clients the invoice's items refer to, one row each.
        ''' </summary>
        Public Shared Function GetList(ByVal glGUID As Guid) As XPView
            ' The GUID is bound to the ? placeholder as a parameter rather than spliced into the
            ' text, and Nothing as the sort leaves row order to the view.
            Return ViewData.View(GetType(vwThirdPartyInvoiceClients), CriteriaOperator.Parse("[GLGUID] = ?", glGUID), Nothing)
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The instance is created on the first read and reused afterwards; Shadows hides
                ' the base Fields, so this type's column operands are the ones returned.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Extends the base FieldsClass with one name constant per persistent property. Each
        ''' property returns an operand for CriteriaOperator expressions, and both constructors only
        ''' forward to the base.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const InvoiceItemGUIDFieldName As String = "InvoiceItemGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLIDFieldName As String = "GLID"
            Public Const ThirdPartyGUIDFieldName As String = "ThirdPartyGUID"
            Public Const InvoiceStatusFieldName As String = "InvoiceStatus"
            Public Const InvoiceDateFieldName As String = "InvoiceDate"
            Public Const InvoiceItemReferencedClientGUIDFieldName As String = "InvoiceItemReferencedClientGUID"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property InvoiceItemGUID() As OperandProperty
                Get
                    ' The name goes through the inherited GetNestedName together with whatever
                    ' propertyName this instance was built with, and a new OperandProperty is
                    ' created on every read.
                    Return New OperandProperty(GetNestedName(InvoiceItemGUIDFieldName))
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
            Public ReadOnly Property ThirdPartyGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ThirdPartyGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceDateFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceItemReferencedClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemReferencedClientGUIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
