Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Audit")>
    Partial Public Class Audit
        Inherits MPBaseObject
        Private fAuditGUID As Guid
        <Key(False)>
        Public Property AuditGUID() As Guid
            Get
                Return fAuditGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AuditGUID", fAuditGUID, value)
            End Set
        End Property
        Private fUserID As Integer
        Public Property UserID() As Integer
            Get
                Return fUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("UserID", fUserID, value)
            End Set
        End Property
        Private fAuditDateTime As DateTime
        Public Property AuditDateTime() As DateTime
            Get
                Return fAuditDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AuditDateTime", fAuditDateTime, value)
            End Set
        End Property
        Private fAuditDetail As String
        <Size(SizeAttribute.Unlimited)>
        Public Property AuditDetail() As String
            Get
                Return fAuditDetail
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AuditDetail", fAuditDetail, value)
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
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            AuditGUID = Guid.NewGuid()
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
            Public Const AuditGUIDFieldName As String = "AuditGUID"
            Public Const UserIDFieldName As String = "UserID"
            Public Const AuditDateTimeFieldName As String = "AuditDateTime"
            Public Const AuditDetailFieldName As String = "AuditDetail"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AuditGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuditGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AuditDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuditDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property AuditDetail() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuditDetailFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
