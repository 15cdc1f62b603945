' Maps the database object vwUsers through XPO to rows keyed by UserID, each with name parts, a
' title GUID, a role ID, an enabled flag and an email address. GetListAll and GetListActive both
' return an XPView from ViewData.View sorted by UserFirstLastName. GetListActive keeps only rows
' whose UserEnabled is True. Setters report through SetPropertyValue under the property's own
' name, and the shared Fields instance hands out OperandProperty operands with those same names
' for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The users as listed in pickers (view vwUsers in Views.sql).
    ''' </summary>
    <Persistent("vwUsers")>
    Partial Public Class vwUsers
        Inherits MPBaseObject
        Private fUserID As Integer
        ''' <summary>
        ''' Key(False) marks UserID as the key without XPO generating it, so the integer always
        ''' comes from the view.
        ''' </summary>
        <Key(False)>
        Public Property UserID() As Integer
            Get
                Return fUserID
            End Get
            Set(ByVal value As Integer)
                ' The first argument must match the property name and UserIDFieldName, since
                ' criteria and sort strings refer to the column by that text.
                SetPropertyValue("UserID", fUserID, value)
            End Set
        End Property
        Private fUserFirstLastName As String
        ''' <summary>
        ''' Size gives XPO a string length of 200 for this column, twice the 100 declared for
        ''' UserFirstName and UserLastName.
        ''' </summary>
        <Size(200)>
        Public Property UserFirstLastName() As String
            Get
                Return fUserFirstLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserFirstLastName", fUserFirstLastName, value)
            End Set
        End Property
        Private fUserFirstName As String
        <Size(100)>
        Public Property UserFirstName() As String
            Get
                Return fUserFirstName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserFirstName", fUserFirstName, value)
            End Set
        End Property
        Private fUserLastName As String
        <Size(100)>
        Public Property UserLastName() As String
            Get
                Return fUserLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserLastName", fUserLastName, value)
            End Set
        End Property
        Private fUserTitleGUID As Guid
        Public Property UserTitleGUID() As Guid
            Get
                Return fUserTitleGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("UserTitleGUID", fUserTitleGUID, value)
            End Set
        End Property
        Private fRoleID As Integer
        Public Property RoleID() As Integer
            Get
                Return fRoleID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("RoleID", fRoleID, value)
            End Set
        End Property
        ''' <summary>
        ''' This flag is the only thing GetListActive filters on; a user with it False is still
        ''' returned by GetListAll.
        ''' </summary>
        Private fUserEnabled As Boolean
        Public Property UserEnabled() As Boolean
            Get
                Return fUserEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UserEnabled", fUserEnabled, value)
            End Set
        End Property
        Private fUserEmailAddress As String
        ''' <summary>
        ''' Size(255) is the string length XPO assumes for the address column.
        ''' </summary>
        <Size(255)>
        Public Property UserEmailAddress() As String
            Get
                Return fUserEmailAddress
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserEmailAddress", fUserEmailAddress, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            ' Use this constructor when the caller supplies its own Session or unit of work, so
            ' the row is tracked there.
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Without an argument, the object goes to XPO's static DefaultSession rather than to
            ' any session the caller holds.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' XPO runs AfterConstruction only when a new object is created in code, not when a row
            ' is loaded; nothing extra happens here.
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' Every user, sorted by name.
        ''' </summary>
        Public Shared Function GetListAll() As XPView
            ' Nothing as criteria returns every row, disabled users included. The sort is given as
            ' the text UserFirstLastName, so renaming that property means changing this string
            ' too.
            Return ViewData.View(GetType(vwUsers), Nothing, "UserFirstLastName")
        End Function
        ''' <summary>
        ''' The enabled users, sorted by name.
        ''' </summary>
        Public Shared Function GetListActive() As XPView
            ' The criterion is a fixed literal with no parameter; it compares the Boolean column
            ' with True, so disabled users are left out and the list is still ordered by
            ' UserFirstLastName.
            Return ViewData.View(GetType(vwUsers), CriteriaOperator.Parse("[UserEnabled] = True"), "UserFirstLastName")
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The instance is built on first access and the same one is returned afterwards;
                ' Shadows hides the base Fields so this view's operands are exposed.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Adds one name constant per vwUsers property to the base FieldsClass; the constructors
        ''' only forward to the base.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const UserIDFieldName As String = "UserID"
            Public Const UserFirstLastNameFieldName As String = "UserFirstLastName"
            Public Const UserFirstNameFieldName As String = "UserFirstName"
            Public Const UserLastNameFieldName As String = "UserLastName"
            Public Const UserTitleGUIDFieldName As String = "UserTitleGUID"
            Public Const RoleIDFieldName As String = "RoleID"
            Public Const UserEnabledFieldName As String = "UserEnabled"
            Public Const UserEmailAddressFieldName As String = "UserEmailAddress"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    ' The name is passed through the inherited GetNestedName with the propertyName
                    ' this instance was built with, and a fresh OperandProperty is returned on
                    ' each read.
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserFirstLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property UserFirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserFirstNameFieldName))
                End Get
            End Property
            Public ReadOnly Property UserLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property UserTitleGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserTitleGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property RoleID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RoleIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserEnabled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserEnabledFieldName))
                End Get
            End Property
            Public ReadOnly Property UserEmailAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserEmailAddressFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
