' Maps the PhoneType lookup table to an XPO object: a named kind of phone, with a flag marking
' mobile types. Changes go through SetPropertyValue so XPO tracks them, and a new object gets its
' Guid key in AfterConstruction. The shared Fields property exposes criteria operands. Phone's
' field set nests this class under the name PhoneType, so these columns can be reached through a
' phone.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("PhoneType")>
    Partial Public Class PhoneType
        Inherits MPBaseObject
        Private fPhoneTypeGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO does not generate this key. AfterConstruction supplies it for new
        ''' rows.
        ''' </summary>
        <Key(False)>
        Public Property PhoneTypeGUID() As Guid
            Get
                Return fPhoneTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("PhoneTypeGUID", fPhoneTypeGUID, value)
            End Set
        End Property
        Private fPhoneType_ As String
        ''' <summary>
        ''' VB does not allow a member to have the same name as its enclosing class, so the property
        ''' carries a trailing underscore. Persistent("PhoneType") keeps the database column named
        ''' PhoneType.
        ''' </summary>
        <Size(50), Persistent("PhoneType")>
        Public Property PhoneType_() As String
            Get
                Return fPhoneType_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PhoneType_", fPhoneType_, value)
            End Set
        End Property
        Private fIsMobilePhoneType As Boolean
        Public Property IsMobilePhoneType() As Boolean
            Get
                Return fIsMobilePhoneType
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsMobilePhoneType", fIsMobilePhoneType, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' New objects made with this constructor live in Session.DefaultSession and cannot
        ''' reference objects held by another session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            PhoneTypeGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is built once on first access and then returned on every later
                ' call.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const PhoneTypeGUIDFieldName As String = "PhoneTypeGUID"
            ''' <summary>
            ''' Criteria resolve property names, not column names, so this constant is "PhoneType_"
            ''' rather than "PhoneType".
            ''' </summary>
            Public Const PhoneType_FieldName As String = "PhoneType_"
            Public Const IsMobilePhoneTypeFieldName As String = "IsMobilePhoneType"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' When Phone's field set calls this constructor, it passes "PhoneType", so the
            ''' operands below resolve through a phone's PhoneType reference.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property PhoneTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PhoneTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PhoneType_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PhoneType_FieldName))
                End Get
            End Property
            Public ReadOnly Property IsMobilePhoneType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsMobilePhoneTypeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
