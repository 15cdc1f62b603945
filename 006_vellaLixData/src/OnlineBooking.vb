' Maps each row of the OnlineBooking table to an XPO object that links one appointment to the time
' it was booked online and to an integer status. Appointment is a reference to an Appointments
' object, stored through an AppointmentGUID column, so XPO loads the related appointment instead
' of exposing the raw key. New objects get a GUID key in AfterConstruction. The Fields operands
' let criteria reach through Appointment into the appointment's own fields.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("OnlineBooking")>
    Partial Public Class OnlineBooking
        Inherits MPBaseObject
        Private fOnlineBookingGUID As Guid
        <Key(False)>
        Public Property OnlineBookingGUID() As Guid
            Get
                Return fOnlineBookingGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("OnlineBookingGUID", fOnlineBookingGUID, value)
            End Set
        End Property
        Private fAppointment As Appointments
        ''' <summary>
        ''' The Persistent name sets only the foreign-key column; criteria and SetPropertyValue
        ''' still use the property name Appointment. The assigned appointment must belong to the
        ''' same session as this booking, or XPO raises a session-mixing error when it saves.
        ''' </summary>
        <Persistent("AppointmentGUID")>
        Public Property Appointment() As Appointments
            Get
                Return fAppointment
            End Get
            Set(ByVal value As Appointments)
                SetPropertyValue("Appointment", fAppointment, value)
            End Set
        End Property
        Private fBookingDateTime As DateTime
        Public Property BookingDateTime() As DateTime
            Get
                Return fBookingDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("BookingDateTime", fBookingDateTime, value)
            End Set
        End Property
        Private fOnlineBookingStatusID As Integer
        ''' <summary>
        ''' Held as a bare integer; this class defines no meaning for its values and does not check
        ''' their range.
        ''' </summary>
        Public Property OnlineBookingStatusID() As Integer
            Get
                Return fOnlineBookingStatusID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("OnlineBookingStatusID", fOnlineBookingStatusID, value)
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
            OnlineBookingGUID = Guid.NewGuid()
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
            Public Const OnlineBookingGUIDFieldName As String = "OnlineBookingGUID"
            Public Const AppointmentFieldName As String = "Appointment"
            Public Const BookingDateTimeFieldName As String = "BookingDateTime"
            Public Const OnlineBookingStatusIDFieldName As String = "OnlineBookingStatusID"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property OnlineBookingGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OnlineBookingGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns the Appointments FieldsClass built with the path Appointment, so chaining
            ''' OnlineBooking.Fields.Appointment with one of its operands produces a property path
            ''' through the reference, which XPO resolves by joining to the appointment row.
            ''' </summary>
            Public ReadOnly Property Appointment() As Global.vellaLix.Data.Appointments.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Appointments.FieldsClass(GetNestedName(AppointmentFieldName))
                End Get
            End Property
            Public ReadOnly Property BookingDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BookingDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property OnlineBookingStatusID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OnlineBookingStatusIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
