' Maps the ProviderDetails table to an XPO object holding a provider number for a user at a
' location, with a health fund Guid, a MedicareAuthGroup and an active flag. Setters go through
' SetPropertyValue so XPO tracks changes, and a new object gets a fresh Guid key in
' AfterConstruction. User belongs to the Users-ProviderDetails association, and Location and
' MedicareAuthGroup are plain references stored by key. HealthFundGUID is a bare Guid with no
' reference behind it. The nested FieldsClass mirrors this split: references yield nested field
' sets, and plain values yield operands.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ProviderDetails")>
    Partial Public Class ProviderDetails
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) means XPO does not generate this key. AfterConstruction supplies it for new
        ''' rows only, so loaded rows keep their stored value.
        ''' </summary>
        Private fProviderDetailsGUID As Guid
        <Key(False)>
        Public Property ProviderDetailsGUID() As Guid
            Get
                Return fProviderDetailsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ProviderDetailsGUID", fProviderDetailsGUID, value)
            End Set
        End Property
        Private fUser As Users
        ''' <summary>
        ''' XPO links this reference to the collection end named Users-ProviderDetails. The UserID
        ''' column holds the user's key, and Nothing stores a null.
        ''' </summary>
        <Association("Users-ProviderDetails"), Persistent("UserID")>
        Public Property User() As Users
            Get
                Return fUser
            End Get
            Set(ByVal value As Users)
                SetPropertyValue("User", fUser, value)
            End Set
        End Property
        Private fLocation As Locations
        ''' <summary>
        ''' The LocationID column holds the referenced location's key. With no association, the
        ''' location side has no collection of these rows.
        ''' </summary>
        <Persistent("LocationID")>
        Public Property Location() As Locations
            Get
                Return fLocation
            End Get
            Set(ByVal value As Locations)
                SetPropertyValue("Location", fLocation, value)
            End Set
        End Property
        Private fProviderNumber As String
        ''' <summary>
        ''' Size(20) sets the column length. No format or length check is made by this setter.
        ''' </summary>
        <Size(20)>
        Public Property ProviderNumber() As String
            Get
                Return fProviderNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ProviderNumber", fProviderNumber, value)
            End Set
        End Property
        Private fHealthFundGUID As Guid
        ''' <summary>
        ''' This is a plain value, not an object reference, so XPO performs no join and no check
        ''' that a matching health fund row exists. Queries must compare the Guid directly.
        ''' </summary>
        Public Property HealthFundGUID() As Guid
            Get
                Return fHealthFundGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HealthFundGUID", fHealthFundGUID, value)
            End Set
        End Property
        Private fMedicareAuthGroup As MedicareAuthGroup
        ''' <summary>
        ''' The AuthGroupId column stores the referenced MedicareAuthGroup's key.
        ''' </summary>
        <Persistent("AuthGroupId")>
        Public Property MedicareAuthGroup() As MedicareAuthGroup
            Get
                Return fMedicareAuthGroup
            End Get
            Set(ByVal value As MedicareAuthGroup)
                SetPropertyValue("MedicareAuthGroup", fMedicareAuthGroup, value)
            End Set
        End Property
        Private fActive As Boolean
        ''' <summary>
        ''' Nothing in this class filters on Active. Code that wants only active rows must add it to
        ''' its criteria.
        ''' </summary>
        Public Property Active() As Boolean
            Get
                Return fActive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Active", fActive, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Objects created here belong to Session.DefaultSession. Referencing a user or
            ' location loaded in another session would mix sessions, which XPO rejects.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ProviderDetailsGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is built on first access and shared afterward.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ProviderDetailsGUIDFieldName As String = "ProviderDetailsGUID"
            Public Const UserFieldName As String = "User"
            Public Const LocationFieldName As String = "Location"
            Public Const ProviderNumberFieldName As String = "ProviderNumber"
            Public Const HealthFundGUIDFieldName As String = "HealthFundGUID"
            Public Const MedicareAuthGroupFieldName As String = "MedicareAuthGroup"
            Public Const ActiveFieldName As String = "Active"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ProviderDetailsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ProviderDetailsGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Passing "User" as the prefix makes the Users field set's operands resolve through
            ''' this row's User reference, so criteria can reach the user's columns.
            ''' </summary>
            Public ReadOnly Property User() As Global.vellaLix.Data.Users.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Users.FieldsClass(GetNestedName(UserFieldName))
                End Get
            End Property
            Public ReadOnly Property Location() As Global.vellaLix.Data.Locations.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Locations.FieldsClass(GetNestedName(LocationFieldName))
                End Get
            End Property
            Public ReadOnly Property ProviderNumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ProviderNumberFieldName))
                End Get
            End Property
            ''' <summary>
            ''' This is a plain operand rather than a nested field set, because the property is a
            ''' bare Guid that cannot be navigated.
            ''' </summary>
            Public ReadOnly Property HealthFundGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFundGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicareAuthGroup() As Global.vellaLix.Data.MedicareAuthGroup.FieldsClass
                Get
                    ' The name "MedicareAuthGroup" becomes the prefix, so operands from this
                    ' nested set resolve through the AuthGroupId reference.
                    Return New Global.vellaLix.Data.MedicareAuthGroup.FieldsClass(GetNestedName(MedicareAuthGroupFieldName))
                End Get
            End Property
            Public ReadOnly Property Active() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ActiveFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
