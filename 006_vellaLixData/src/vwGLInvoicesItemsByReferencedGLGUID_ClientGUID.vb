' Maps rows of the vwGLInvoicesItemsByReferencedGLGUID_ClientGUID view. Each row is identified by
' an invoice item and carries its GLGUID, ClientGUID and InvoiceItemReferencedClientGUID. GetList
' filters the view on all three Guids at once and returns the XPView that ViewData.View builds.
' The nested FieldsClass, shared through Fields, supplies the four column names as constants and
' as criteria operands.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Invoice items with their invoice's client, so a caller can find an invoice's items charged to one client for another (referenced) client.
    ''' </summary>
    <Persistent("vwGLInvoicesItemsByReferencedGLGUID_ClientGUID")>
    Partial Public Class vwGLInvoicesItemsByReferencedGLGUID_ClientGUID
        Inherits MPBaseObject
        Private fInvoiceItemGUID As Guid
        ''' <summary>
        ''' Key(False) makes the invoice item Guid the row identity. It comes from the view, not
        ''' from XPO.
        ''' </summary>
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
        ''' <summary>
        ''' The referenced client is held apart from ClientGUID, so one row links two clients.
        ''' </summary>
        Private fInvoiceItemReferencedClientGUID As Guid
        Public Property InvoiceItemReferencedClientGUID() As Guid
            Get
                Return fInvoiceItemReferencedClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("InvoiceItemReferencedClientGUID", fInvoiceItemReferencedClientGUID, value)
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
        Public Shared Function GetList(ByVal glGUID As Guid, ByVal clientGUID As Guid, ByVal referencedClientGUID As Guid) As XPView
            ' The three ? placeholders are filled in order by the arguments that follow, so
            ' glGUID, clientGUID and referencedClientGUID must stay in that order. The terms are
            ' joined with And, so a row is returned only when all three columns match. A
            ' Guid.Empty argument matches only rows that hold Guid.Empty in that column.
            Return ViewData.View(GetType(vwGLInvoicesItemsByReferencedGLGUID_ClientGUID),
                CriteriaOperator.Parse("[GLGUID] = ? And [ClientGUID] = ? And [InvoiceItemReferencedClientGUID] = ?", glGUID, clientGUID, referencedClientGUID), Nothing)
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built on first read, then shared by all callers.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The constants and operand properties mirror the four mapped properties by name. Keep
        ''' both in step with the properties when renaming.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const InvoiceItemGUIDFieldName As String = "InvoiceItemGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const InvoiceItemReferencedClientGUIDFieldName As String = "InvoiceItemReferencedClientGUID"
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
            Public ReadOnly Property InvoiceItemReferencedClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemReferencedClientGUIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
