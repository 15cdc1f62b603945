' Maps rows of the vwOutstandingBalance view, one per ClientGUID, each with that client's
' Outstanding total as a decimal. It declares no query helper of its own, so callers load it
' through XPO directly. They can filter with the operands from the shared Fields instance.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' What each client owes (invoices less payments), read with SELECT * FROM vwOutstandingBalance.
    ''' </summary>
    <Persistent("vwOutstandingBalance")>
    Partial Public Class vwOutstandingBalance
        Inherits MPBaseObject
        Private fClientGUID As Guid
        ''' <summary>
        ''' Key(False) makes ClientGUID both the row identity and the client reference, so the view
        ''' must give at most one row per client.
        ''' </summary>
        <Key(False)>
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Balance as the view computes it. Nothing in this class recalculates or checks the
        ''' figure.
        ''' </summary>
        Private fOutstanding As Decimal
        Public Property Outstanding() As Decimal
            Get
                Return fOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Outstanding", fOutstanding, value)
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
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read, then shared.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Two constants and two operands, one pair for each mapped property.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const OutstandingFieldName As String = "Outstanding"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Outstanding() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OutstandingFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
