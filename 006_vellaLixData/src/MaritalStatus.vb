' Maps the MaritalStatus table to a lookup object keyed by a GUID that the class creates itself
' for each new object. Setters route through SetPropertyValue so MPBaseObject's change list sees
' every edit, and FieldsClass exposes the property names for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MaritalStatus")>
    Partial Public Class MaritalStatus
        Inherits MPBaseObject
        Private fMaritalStatusGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO creates no value for this column, so AfterConstruction must assign
        ''' one before the first save.
        ''' </summary>
        <Key(False)>
        Public Property MaritalStatusGUID() As Guid
            Get
                Return fMaritalStatusGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("MaritalStatusGUID", fMaritalStatusGUID, value)
            End Set
        End Property
        Private fMaritalStatus_ As String
        ''' <summary>
        ''' The column is named MaritalStatus, but the property name is MaritalStatus_. That
        ''' property name is what SetPropertyValue, Change entries and criteria all use.
        ''' </summary>
        <Size(50), Persistent("MaritalStatus")>
        Public Property MaritalStatus_() As String
            Get
                Return fMaritalStatus_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MaritalStatus_", fMaritalStatus_, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' The key is assigned through its setter while the object is not loading, so a new
        ''' object's Changes already holds one entry for MaritalStatusGUID, with the generated key
        ''' as Value.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            MaritalStatusGUID = Guid.NewGuid()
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
            Public Const MaritalStatusGUIDFieldName As String = "MaritalStatusGUID"
            Public Const MaritalStatus_FieldName As String = "MaritalStatus_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property MaritalStatusGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MaritalStatusGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property MaritalStatus_() As OperandProperty
                Get
                    ' Example: MaritalStatus.Fields.MaritalStatus_ yields an operand named
                    ' "MaritalStatus_", not the column name, which is what XPO criteria expect.
                    Return New OperandProperty(GetNestedName(MaritalStatus_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
