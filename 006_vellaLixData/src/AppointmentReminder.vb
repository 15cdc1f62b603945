' Maps the AppointmentReminder table, with one row for the reminder settings of an appointment. It
' covers three channels (SMS, email and phone), each as a pair of flags: one says the reminder is
' wanted, the other that it was sent. The row belongs to an Appointments object through the
' Appointment reference. That reference is the many side of the Appointments-AppointmentReminder
' association, whose collection end is Appointments.AppointmentReminder. New rows get a GUID key
' in AfterConstruction, and the Fields object supplies criterion operands, including a nested path
' into the appointment's fields.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("AppointmentReminder")>
    Partial Public Class AppointmentReminder
        Inherits MPBaseObject
        Private fAppointmentReminderGUID As Guid
        <Key(False)>
        Public Property AppointmentReminderGUID() As Guid
            Get
                Return fAppointmentReminderGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue records the change, so the session writes it on the next
                ' commit.
                SetPropertyValue("AppointmentReminderGUID", fAppointmentReminderGUID, value)
            End Set
        End Property
        Private fAppointment As Appointments
        ''' <summary>
        ''' The association name must match the one on Appointments.AppointmentReminder exactly,
        ''' since XPO pairs the two ends by this string; the foreign key is stored in column
        ''' AppointmentGUID.
        ''' </summary>
        <Association("Appointments-AppointmentReminder"), Persistent("AppointmentGUID")>
        Public Property Appointment() As Appointments
            Get
                Return fAppointment
            End Get
            Set(ByVal value As Appointments)
                SetPropertyValue("Appointment", fAppointment, value)
            End Set
        End Property
        Private fAppointmentSMSReminder As Boolean
        ''' <summary>
        ''' Wanted and sent are independent Booleans. Nothing here sets the Sent flag when the
        ''' wanted flag is set, or clears it when the wanted flag is cleared, so a row can read
        ''' wanted False and sent True if callers set them that way.
        ''' </summary>
        Public Property AppointmentSMSReminder() As Boolean
            Get
                Return fAppointmentSMSReminder
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentSMSReminder", fAppointmentSMSReminder, value)
            End Set
        End Property
        Private fAppointmentSMSReminderSent As Boolean
        ''' <summary>
        ''' A row with AppointmentSMSReminder True and this flag False describes an SMS reminder
        ''' that was requested and not yet marked sent; both start False on a new row because
        ''' Boolean fields default to False.
        ''' </summary>
        Public Property AppointmentSMSReminderSent() As Boolean
            Get
                Return fAppointmentSMSReminderSent
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentSMSReminderSent", fAppointmentSMSReminderSent, value)
            End Set
        End Property
        Private fAppointmentEmailReminder As Boolean
        ''' <summary>
        ''' The email pair and the phone pair below follow the same wanted-then-sent pattern as the
        ''' SMS pair.
        ''' </summary>
        Public Property AppointmentEmailReminder() As Boolean
            Get
                Return fAppointmentEmailReminder
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentEmailReminder", fAppointmentEmailReminder, value)
            End Set
        End Property
        Private fAppointmentEmailReminderSent As Boolean
        Public Property AppointmentEmailReminderSent() As Boolean
            Get
                Return fAppointmentEmailReminderSent
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentEmailReminderSent", fAppointmentEmailReminderSent, value)
            End Set
        End Property
        Private fAppointmentPhoneReminder As Boolean
        Public Property AppointmentPhoneReminder() As Boolean
            Get
                Return fAppointmentPhoneReminder
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentPhoneReminder", fAppointmentPhoneReminder, value)
            End Set
        End Property
        Private fAppointmentPhoneReminderSent As Boolean
        Public Property AppointmentPhoneReminderSent() As Boolean
            Get
                Return fAppointmentPhoneReminderSent
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentPhoneReminderSent", fAppointmentPhoneReminderSent, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses Session.DefaultSession, so an Appointment assigned to a reminder built this way
        ''' must come from that same session, as XPO references cannot cross sessions.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            AppointmentReminderGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read and shared afterwards.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AppointmentReminderGUIDFieldName As String = "AppointmentReminderGUID"
            Public Const AppointmentFieldName As String = "Appointment"
            ''' <summary>
            ''' These constants equal the property names and are what criteria strings must use;
            ''' renaming a property without its constant leaves criteria pointing at a missing
            ''' member.
            ''' </summary>
            Public Const AppointmentSMSReminderFieldName As String = "AppointmentSMSReminder"
            Public Const AppointmentSMSReminderSentFieldName As String = "AppointmentSMSReminderSent"
            Public Const AppointmentEmailReminderFieldName As String = "AppointmentEmailReminder"
            Public Const AppointmentEmailReminderSentFieldName As String = "AppointmentEmailReminderSent"
            Public Const AppointmentPhoneReminderFieldName As String = "AppointmentPhoneReminder"
            Public Const AppointmentPhoneReminderSentFieldName As String = "AppointmentPhoneReminderSent"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AppointmentReminderGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentReminderGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns the Appointments FieldsClass with the nested name of Appointment as prefix,
            ''' so criteria on reminders can test appointment fields, for example
            ''' Fields.Appointment.AppointmentDate for the date of the appointment a reminder
            ''' belongs to.
            ''' </summary>
            Public ReadOnly Property Appointment() As Global.vellaLix.Data.Appointments.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Appointments.FieldsClass(GetNestedName(AppointmentFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentSMSReminder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentSMSReminderFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentSMSReminderSent() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentSMSReminderSentFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentEmailReminder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentEmailReminderFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentEmailReminderSent() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentEmailReminderSentFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentPhoneReminder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentPhoneReminderFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentPhoneReminderSent() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentPhoneReminderSentFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
