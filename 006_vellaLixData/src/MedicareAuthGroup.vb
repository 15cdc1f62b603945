' Maps the MedicareAuthGroup table to an object with an integer key that neither XPO nor this
' class generates, plus a short code, a name and an active flag. Edits flow through
' SetPropertyValue into MPBaseObject's change list. FieldsClass offers the property names for
' criteria. Callers creating a group must supply its key themselves.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MedicareAuthGroup")>
    Partial Public Class MedicareAuthGroup
        Inherits MPBaseObject
        Private fAuthGroupId As Integer
        ''' <summary>
        ''' Key(False) on an Integer, and AfterConstruction assigns nothing, so a new object holds 0
        ''' until a caller sets AuthGroupId. Whatever value it holds at save time is the key
        ''' inserted, so callers must set a distinct one first.
        ''' </summary>
        <Key(False)>
        Public Property AuthGroupId() As Integer
            Get
                Return fAuthGroupId
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("AuthGroupId", fAuthGroupId, value)
            End Set
        End Property
        Private fMinorId As String
        ''' <summary>
        ''' Size(20) is the column width XPO uses when building the table.
        ''' </summary>
        <Size(20)>
        Public Property MinorId() As String
            Get
                Return fMinorId
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MinorId", fMinorId, value)
            End Set
        End Property
        Private fAuthGroupName As String
        <Size(100)>
        Public Property AuthGroupName() As String
            Get
                Return fAuthGroupName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AuthGroupName", fAuthGroupName, value)
            End Set
        End Property
        Private fAuthGroupActive As Boolean
        ''' <summary>
        ''' A Boolean starts False, so a newly created group reads as inactive until AuthGroupActive
        ''' is set.
        ''' </summary>
        Public Property AuthGroupActive() As Boolean
            Get
                Return fAuthGroupActive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AuthGroupActive", fAuthGroupActive, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Unlike the GUID-keyed classes, no key is produced here, which is why AuthGroupId has to
        ''' be set by the caller.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Lazily created once and shared; it carries no per-object data.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AuthGroupIdFieldName As String = "AuthGroupId"
            Public Const MinorIdFieldName As String = "MinorId"
            Public Const AuthGroupNameFieldName As String = "AuthGroupName"
            Public Const AuthGroupActiveFieldName As String = "AuthGroupActive"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AuthGroupId() As OperandProperty
                Get
                    ' Example: MedicareAuthGroup.Fields.AuthGroupId yields an operand named
                    ' "AuthGroupId" for use in a CriteriaOperator.
                    Return New OperandProperty(GetNestedName(AuthGroupIdFieldName))
                End Get
            End Property
            Public ReadOnly Property MinorId() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MinorIdFieldName))
                End Get
            End Property
            Public ReadOnly Property AuthGroupName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuthGroupNameFieldName))
                End Get
            End Property
            Public ReadOnly Property AuthGroupActive() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuthGroupActiveFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
