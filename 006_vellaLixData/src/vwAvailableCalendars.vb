Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The practitioners' calendars each user has chosen to see (CalendarVisibility with the practitioner's name).
    ''' </summary>
    <Persistent("vwAvailableCalendars")>
    Partial Public Class vwAvailableCalendars
        Inherits MPBaseObject
        Private fUserCalendarViewGUID As Guid
        <Key(False)>
        Public Property UserCalendarViewGUID() As Guid
            Get
                Return fUserCalendarViewGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("UserCalendarViewGUID", fUserCalendarViewGUID, value)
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
        Private fPractitionerID As Integer
        Public Property PractitionerID() As Integer
            Get
                Return fPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("PractitionerID", fPractitionerID, value)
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
        Private fCalendarBackColour As Integer
        Public Property CalendarBackColour() As Integer
            Get
                Return fCalendarBackColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CalendarBackColour", fCalendarBackColour, value)
            End Set
        End Property
        Private fShowCalendar As Boolean
        Public Property ShowCalendar() As Boolean
            Get
                Return fShowCalendar
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ShowCalendar", fShowCalendar, value)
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
        End Sub
        ''' <summary>
        ''' The calendars the user shows, sorted by practitioner name.
        ''' </summary>
        Public Shared Function GetList(ByVal userID As Integer) As XPView
            Return ViewData.View(GetType(vwAvailableCalendars), CriteriaOperator.Parse("[UserID] = ? And [ShowCalendar] = True", userID), "UserFirstLastName")
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const UserCalendarViewGUIDFieldName As String = "UserCalendarViewGUID"
            Public Const UserIDFieldName As String = "UserID"
            Public Const PractitionerIDFieldName As String = "PractitionerID"
            Public Const UserFirstLastNameFieldName As String = "UserFirstLastName"
            Public Const CalendarBackColourFieldName As String = "CalendarBackColour"
            Public Const ShowCalendarFieldName As String = "ShowCalendar"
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
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PractitionerIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserFirstLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property CalendarBackColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarBackColourFieldName))
                End Get
            End Property
            Public ReadOnly Property ShowCalendar() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ShowCalendarFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
