' Maps the ServiceType table to an XPO object holding a single service-type text, under a Guid key
' created for each new object. In code the text property is named ServiceType_, but it is stored
' in a column named ServiceType. The nested FieldsClass exposes its operands under the code name.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ServiceType")>
    Partial Public Class ServiceType
        Inherits MPBaseObject
        Private fServiceTypeGUID As Guid
        ''' <summary>
        ''' Key(False) means the key comes from AfterConstruction, not from XPO or the database.
        ''' </summary>
        <Key(False)>
        Public Property ServiceTypeGUID() As Guid
            Get
                Return fServiceTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ServiceTypeGUID", fServiceTypeGUID, value)
            End Set
        End Property
        Private fServiceType_ As String
        ''' <summary>
        ''' Persistent("ServiceType") fixes the column name, so the stored column and the property
        ''' name differ by the trailing underscore.
        ''' </summary>
        <Size(100), Persistent("ServiceType")>
        Public Property ServiceType_() As String
            Get
                Return fServiceType_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ServiceType_", fServiceType_, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Without the assignment below, every new row would keep Guid.Empty and collide on insert.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ServiceTypeGUID = Guid.NewGuid()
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
            Public Const ServiceTypeGUIDFieldName As String = "ServiceTypeGUID"
            ''' <summary>
            ''' Criteria use the property name, so this constant is "ServiceType_". A criterion
            ''' written with "ServiceType" would not match the property.
            ''' </summary>
            Public Const ServiceType_FieldName As String = "ServiceType_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ServiceTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ServiceTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ServiceType_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ServiceType_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
