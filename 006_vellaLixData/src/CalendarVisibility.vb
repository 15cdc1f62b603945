' Persists display settings for a pair of Users objects, User and Practitioner, together with a
' show flag, an integer colour value, a read-only flag and an integer order. Each new row gets a
' Guid key in AfterConstruction, since the store does not generate it. The two references are
' stored as key columns, and FieldsClass returns Users field sets for them so criteria can reach
' into the linked users. Every setter routes through SetPropertyValue so changes are tracked by
' the base object.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CalendarVisibility")>
    Partial Public Class CalendarVisibility
        Inherits MPBaseObject
        Private fUserCalendarViewGUID As Guid
        ''' <summary>
        ''' Key(False) leaves UserCalendarViewGUID for the code to assign, which AfterConstruction
        ''' does for new objects.
        ''' </summary>
        <Key(False)>
        Public Property UserCalendarViewGUID() As Guid
            Get
                Return fUserCalendarViewGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("UserCalendarViewGUID", fUserCalendarViewGUID, value)
            End Set
        End Property
        Private fUser As Users
        ''' <summary>
        ''' Persistent("UserID") stores the reference in a UserID column holding the referenced
        ''' Users key, while code works with the Users object itself.
        ''' </summary>
        <Persistent("UserID")>
        Public Property User() As Users
            Get
                Return fUser
            End Get
            Set(ByVal value As Users)
                SetPropertyValue("User", fUser, value)
            End Set
        End Property
        Private fPractitioner As Users
        ''' <summary>
        ''' Also a Users reference, stored in PractitionerID, so both ends of the pair come from the
        ''' same table; nothing here stops them pointing at the same user.
        ''' </summary>
        <Persistent("PractitionerID")>
        Public Property Practitioner() As Users
            Get
                Return fPractitioner
            End Get
            Set(ByVal value As Users)
                SetPropertyValue("Practitioner", fPractitioner, value)
            End Set
        End Property
        ''' <summary>
        ''' Defaults to False on a new object, since AfterConstruction sets only the key.
        ''' </summary>
        Private fShowCalendar As Boolean
        Public Property ShowCalendar() As Boolean
            Get
                Return fShowCalendar
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ShowCalendar", fShowCalendar, value)
            End Set
        End Property
        Private fCalendarBackColour As Integer
        ''' <summary>
        ''' Stored as a plain Integer; this class does no conversion to or from any colour type.
        ''' </summary>
        Public Property CalendarBackColour() As Integer
            Get
                Return fCalendarBackColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CalendarBackColour", fCalendarBackColour, value)
            End Set
        End Property
        Private fCalendarReadOnly As Boolean
        Public Property CalendarReadOnly() As Boolean
            Get
                Return fCalendarReadOnly
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CalendarReadOnly", fCalendarReadOnly, value)
            End Set
        End Property
        Private fCalendarOrder As Integer
        ''' <summary>
        ''' No uniqueness or range check applies here, so two rows can share the same order value,
        ''' including 0 on new objects.
        ''' </summary>
        Public Property CalendarOrder() As Integer
            Get
                Return fCalendarOrder
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CalendarOrder", fCalendarOrder, value)
            End Set
        End Property
        ''' <summary>
        ''' The usual constructor, binding the object to the caller's session so its Users
        ''' references come from that session.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            UserCalendarViewGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Lazily creates one shared FieldsClass; Shadows makes CalendarVisibility.Fields return
        ''' this class's set rather than the base one.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const UserCalendarViewGUIDFieldName As String = "UserCalendarViewGUID"
            Public Const UserFieldName As String = "User"
            Public Const PractitionerFieldName As String = "Practitioner"
            Public Const ShowCalendarFieldName As String = "ShowCalendar"
            Public Const CalendarBackColourFieldName As String = "CalendarBackColour"
            Public Const CalendarReadOnlyFieldName As String = "CalendarReadOnly"
            Public Const CalendarOrderFieldName As String = "CalendarOrder"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property UserCalendarViewGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserCalendarViewGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns a Users.FieldsClass built from this reference's nested name, so criteria can
            ''' name members of the referenced user through User.
            ''' </summary>
            Public ReadOnly Property User() As Global.vellaLix.Data.Users.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Users.FieldsClass(GetNestedName(UserFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Same as User but prefixed with the Practitioner reference name, so the two paths
            ''' into Users stay distinct.
            ''' </summary>
            Public ReadOnly Property Practitioner() As Global.vellaLix.Data.Users.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Users.FieldsClass(GetNestedName(PractitionerFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Plain operand for the show flag, usable directly as a Boolean condition.
            ''' </summary>
            Public ReadOnly Property ShowCalendar() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ShowCalendarFieldName))
                End Get
            End Property
            Public ReadOnly Property CalendarBackColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarBackColourFieldName))
                End Get
            End Property
            Public ReadOnly Property CalendarReadOnly() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarReadOnlyFieldName))
                End Get
            End Property
            Public ReadOnly Property CalendarOrder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarOrderFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
