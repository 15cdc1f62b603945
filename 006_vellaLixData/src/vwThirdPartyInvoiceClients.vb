Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The clients an invoice's items refer to (InvoiceItemReferencedClientGUID), for third-party invoices.
    ''' </summary>
    <Persistent("vwThirdPartyInvoiceClients")>
    Partial Public Class vwThirdPartyInvoiceClients
        Inherits MPBaseObject
        Private fInvoiceItemGUID As Guid
        <Key(False)>
        Public Property InvoiceItemGUID() As Guid
            Get
                Return fInvoiceItemGUID
            End Get
            Set(ByVal value As Guid)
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
        Private fInvoiceItemDescription As String
        <Size(250)>
        Public Property InvoiceItemDescription() As String
            Get
                Return fInvoiceItemDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("InvoiceItemDescription", fInvoiceItemDescription, value)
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
        Public Shared Function GetList(ByVal glGUID As Guid) As XPView
            Return ViewData.View(GetType(vwThirdPartyInvoiceClients), CriteriaOperator.Parse("[GLGUID] = ?", glGUID), "ClientFirstLastName")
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
            Public Const InvoiceItemGUIDFieldName As String = "InvoiceItemGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const ClientFirstLastNameFieldName As String = "ClientFirstLastName"
            Public Const InvoiceItemDescriptionFieldName As String = "InvoiceItemDescription"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property InvoiceItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLGUIDFieldName))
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
            Public ReadOnly Property InvoiceItemDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemDescriptionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
