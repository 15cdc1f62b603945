' Maps the AddressType lookup table: a GUID key, set for each new row in AfterConstruction, and a
' text of up to 50 characters held in property AddressType_ but stored in column AddressType.
' Address rows refer to it through their AddressType property, and the Fields object supplies
' operands for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("AddressType")>
    Partial Public Class AddressType
        Inherits MPBaseObject
        Private fAddressTypeGUID As Guid
        <Key(False)>
        Public Property AddressTypeGUID() As Guid
            Get
                Return fAddressTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AddressTypeGUID", fAddressTypeGUID, value)
            End Set
        End Property
        Private fAddressType_ As String
        ''' <summary>
        ''' Persistent maps this property to the column AddressType, while criteria built from
        ''' Fields use the property name AddressType_, so queries on the text must use the
        ''' underscored name.
        ''' </summary>
        <Size(50), Persistent("AddressType")>
        Public Property AddressType_() As String
            Get
                Return fAddressType_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AddressType_", fAddressType_, value)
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
            AddressTypeGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Lazily created once and shared by all callers of AddressType.Fields.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AddressTypeGUIDFieldName As String = "AddressTypeGUID"
            ''' <summary>
            ''' Holds the property name with its underscore, not the column name, because XPO
            ''' criteria resolve against properties.
            ''' </summary>
            Public Const AddressType_FieldName As String = "AddressType_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AddressTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AddressType_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressType_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
