' Maps the vwAvailableCalendars database view onto an XPO class whose rows pair a user with one
' practitioner calendar, its colour, a show flag and a position. Each property stores into its
' backing field through SetPropertyValue under its own name. The nested FieldsClass offers the
' same names as string constants and as OperandProperty objects for building criteria. GetList is
' the only query: it filters by user and visibility, sorts by CalendarOrder and passes the work to
' ViewData.View.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The practitioners' calendars each user has chosen to see (CalendarVisibility with the practitioner's name), as the appointment book's resources read them.
    ''' </summary>
    <Persistent("vwAvailableCalendars")>
    Partial Public Class vwAvailableCalendars
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for the key. Key(False) turns off key generation, so rows are identified
        ''' by the GUID the view supplies, and each row must carry a distinct value.
        ''' </summary>
        Private fUserCalendarViewGUID As Guid
        <Key(False)>
        Public Property UserCalendarViewGUID() As Guid
            Get
                Return fUserCalendarViewGUID
            End Get
            Set(ByVal value As Guid)
                ' The name string must match the property name and UserCalendarViewGUIDFieldName,
                ' because SetPropertyValue raises its change notice under this name.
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
        ''' <summary>
        ''' The practitioner whose calendar the row describes, as an integer ID rather than a GUID;
        ''' CalendarPractitionerFullName carries that practitioner's display name alongside it.
        ''' </summary>
        Private fCalendarVisibilityPractitionerID As Integer
        Public Property CalendarVisibilityPractitionerID() As Integer
            Get
                Return fCalendarVisibilityPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CalendarVisibilityPractitionerID", fCalendarVisibilityPractitionerID, value)
            End Set
        End Property
        Private fCalendarPractitionerFullName As String
        <Size(200)>
        Public Property CalendarPractitionerFullName() As String
            Get
                Return fCalendarPractitionerFullName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CalendarPractitionerFullName", fCalendarPractitionerFullName, value)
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
        ''' <summary>
        ''' GetList sorts on this value, so it sets the left-to-right or top-to-bottom order in
        ''' which a user's calendars come back.
        ''' </summary>
        Private fCalendarOrder As Integer
        Public Property CalendarOrder() As Integer
            Get
                Return fCalendarOrder
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CalendarOrder", fCalendarOrder, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Objects made this way belong to XPO's shared Session.DefaultSession, not to any session
        ''' or unit of work the caller holds; code working in its own session uses the Session
        ''' overload instead.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' XPO calls AfterConstruction only for newly created objects, not for rows loaded from the
        ''' view; nothing is added here beyond the base call.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The calendars the user shows, in the user's calendar order.
        ''' </summary>
        Public Shared Function GetList(ByVal userID As Integer) As XPView
            ' The ? placeholder takes userID as a criteria parameter instead of splicing it into
            ' the text. For userID 7 the filter reads UserID = 7 and ShowCalendar = True, and
            ' hidden calendars are dropped. The column names here are literals, so renaming a
            ' property means editing this string as well.
            Return ViewData.View(GetType(vwAvailableCalendars), CriteriaOperator.Parse("[UserID] = ? And [ShowCalendar] = True", userID), "CalendarOrder")
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built on first read and then reused by every later call. Shadows hides the base
                ' class's Fields, so callers get this view's field list.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The constants give the raw column names. Each property wraps one of the same names in a
        ''' fresh OperandProperty, passed through GetNestedName, on every read.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const UserCalendarViewGUIDFieldName As String = "UserCalendarViewGUID"
            Public Const UserIDFieldName As String = "UserID"
            Public Const CalendarVisibilityPractitionerIDFieldName As String = "CalendarVisibilityPractitionerID"
            Public Const CalendarPractitionerFullNameFieldName As String = "CalendarPractitionerFullName"
            Public Const CalendarBackColourFieldName As String = "CalendarBackColour"
            Public Const ShowCalendarFieldName As String = "ShowCalendar"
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
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CalendarVisibilityPractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarVisibilityPractitionerIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CalendarPractitionerFullName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarPractitionerFullNameFieldName))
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
            Public ReadOnly Property CalendarOrder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CalendarOrderFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
