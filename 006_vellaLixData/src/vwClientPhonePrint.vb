' Maps the vwClientPhonePrint view to an XPO class. Each property keeps its value in a private
' field and is written through SetPropertyValue. The two Get methods turn a Guid into a
' parameterised criteria. They pass it to ViewData.View with the view type and an optional sort
' property, and return an XPView rather than objects of this class. The nested FieldsClass,
' reached through the shared Fields property, gives typed operands for building more criteria on
' the same columns.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Contacts (phone calls, messages) with the client's and user's names, for the contact report.
    ''' </summary>
    <Persistent("vwClientPhonePrint")>
    Partial Public Class vwClientPhonePrint
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for the key. Key(False) tells XPO not to generate the value on save, so
        ''' each ContactGUID comes from the view's own rows and identifies that row in the session's
        ''' object cache.
        ''' </summary>
        Private fContactGUID As Guid
        <Key(False)>
        Public Property ContactGUID() As Guid
            Get
                Return fContactGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue stores the new value in the referenced field and raises the
                ' change notification under the given name; the string has to match the property
                ' name or bindings and change tracking see a different member.
                SetPropertyValue("ContactGUID", fContactGUID, value)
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
        Private fClientFirstName As String
        ''' <summary>
        ''' Size declares the string length XPO maps this column to; the client's first and last
        ''' names both use 100.
        ''' </summary>
        <Size(100)>
        Public Property ClientFirstName() As String
            Get
                Return fClientFirstName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClientFirstName", fClientFirstName, value)
            End Set
        End Property
        Private fClientLastName As String
        <Size(100)>
        Public Property ClientLastName() As String
            Get
                Return fClientLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClientLastName", fClientLastName, value)
            End Set
        End Property
        Private fContactDate As DateTime
        Public Property ContactDate() As DateTime
            Get
                Return fContactDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ContactDate", fContactDate, value)
            End Set
        End Property
        ''' <summary>
        ''' Date and time of the contact are held in two separate DateTime properties; the sort that
        ''' GetByClientGUID passes names ContactDate alone and does not look at ContactTime.
        ''' </summary>
        Private fContactTime As DateTime
        Public Property ContactTime() As DateTime
            Get
                Return fContactTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ContactTime", fContactTime, value)
            End Set
        End Property
        Private fContactType As String
        <Size(50)>
        Public Property ContactType() As String
            Get
                Return fContactType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ContactType", fContactType, value)
            End Set
        End Property
        Private fMessageDetail As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps MessageDetail to an unbounded text column, so message
        ''' bodies are not held to a fixed length like the other strings here.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property MessageDetail() As String
            Get
                Return fMessageDetail
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MessageDetail", fMessageDetail, value)
            End Set
        End Property
        Private fUserFirstLastName As String
        <Size(200)>
        Public Property UserFirstLastName() As String
            Get
                Return fUserFirstLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserFirstLastName", fUserFirstLastName, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO uses this constructor when it builds objects from the view's rows in a given
        ''' session; code that loads through an existing session or unit of work uses it too.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Made on a unit of work of its own, which Dispose releases.
        ''' </summary>
        Public Sub New()
            ' The unit of work is built on whatever data layer XpoDefault.DataLayer holds when
            ' this constructor runs.
            MyBase.New(New UOWBPA(XpoDefault.DataLayer))
        End Sub
        ''' <summary>
        ''' AfterConstruction runs only for objects created in code, not for rows loaded from the
        ''' view; it adds nothing to the base behaviour.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' Every contact of the client, oldest first.
        ''' </summary>
        Public Function GetByClientGUID(ByVal clientGUID As Guid) As XPView
            ' CriteriaOperator.Parse fills the ? placeholder with clientGUID as an operand value,
            ' so the Guid never becomes part of the criteria text.
            Return ViewData.View(GetType(vwClientPhonePrint), CriteriaOperator.Parse("[ClientGUID] = ?", clientGUID), "ContactDate")
        End Function
        Public Function GetByContactGUID(ByVal contactGUID As Guid) As XPView
            ' ContactGUID is the declared key, so this looks up one contact; Nothing goes where
            ' GetByClientGUID passes its sort property.
            Return ViewData.View(GetType(vwClientPhonePrint), CriteriaOperator.Parse("[ContactGUID] = ?", contactGUID), Nothing)
        End Function
        ''' <summary>
        ''' Cached FieldsClass instance, created on the first read of Fields and returned on later
        ''' reads; Shadows hides the base class's Fields so vwClientPhonePrint.Fields exposes this
        ''' class's operands.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Typed criteria operands for this view. For example, Fields.ClientGUID = New
        ''' OperandValue(someGuid) builds the same filter as the text GetByClientGUID parses.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' The constants repeat the property names as strings for code that needs a name rather
            ''' than an operand; they must follow any rename of the properties above.
            ''' </summary>
            Public Const ContactGUIDFieldName As String = "ContactGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const ClientFirstNameFieldName As String = "ClientFirstName"
            Public Const ClientLastNameFieldName As String = "ClientLastName"
            Public Const ContactDateFieldName As String = "ContactDate"
            Public Const ContactTimeFieldName As String = "ContactTime"
            Public Const ContactTypeFieldName As String = "ContactType"
            Public Const MessageDetailFieldName As String = "MessageDetail"
            Public Const UserFirstLastNameFieldName As String = "UserFirstLastName"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The property name given here is passed to the base class, which GetNestedName draws
            ''' on to qualify the column names when this view is reached through another property.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ContactGUID() As OperandProperty
                Get
                    ' A new OperandProperty is built on every read, so callers can combine
                    ' operands freely without sharing one instance.
                    Return New OperandProperty(GetNestedName(ContactGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientFirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientFirstNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactDateFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property MessageDetail() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MessageDetailFieldName))
                End Get
            End Property
            Public ReadOnly Property UserFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserFirstLastNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
