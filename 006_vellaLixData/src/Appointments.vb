' Maps the Appointments table and forms the main part of a partial class. Several fields are plain
' integers or a Guid, so no object is loaded for them. Client, AppointmentItemGUID and
' AppointmentReferralGUID are object references that XPO loads from key columns. The
' AppointmentReminder collection is the one side of the Appointments-AppointmentReminder
' association, filled from reminder rows whose Appointment points here. A new appointment gets a
' GUID key in AfterConstruction, and the shared Fields object builds criteria, with nested paths
' into Client, Items and Referral.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' One booking in the appointment book: a client (or none, for a practitioner's own entry) with a practitioner at a location, from AppointmentStartTime to AppointmentEndTime on AppointmentDate.
    ''' </summary>
    <Persistent("Appointments")>
    Partial Public Class Appointments
        Inherits MPBaseObject
        Private fAppointmentGUID As Guid
        ''' <summary>
        ''' Key(False): XPO does not create this key; AfterConstruction does, and reminders point
        ''' back to the appointment by it through their AppointmentGUID column.
        ''' </summary>
        <Key(False)>
        Public Property AppointmentGUID() As Guid
            Get
                Return fAppointmentGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue raises a change only when the value differs, and marks the
                ' appointment modified so the next commit writes it.
                SetPropertyValue("AppointmentGUID", fAppointmentGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' Pairs with the Client member declared under the association name Client-Appointments and
        ''' is stored as column ClientGUID; a Nothing value stores no client key.
        ''' </summary>
        <Association("Client-Appointments"), Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fPractitionerID As Integer
        ''' <summary>
        ''' A plain Integer, not a reference; CanEditAppt compares it with
        ''' PermissionsManager.CurrentUser.UserID, so the own-appointment check passes only when the
        ''' two ids are equal.
        ''' </summary>
        Public Property PractitionerID() As Integer
            Get
                Return fPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("PractitionerID", fPractitionerID, value)
            End Set
        End Property
        Private fAppointmentLocationID As Integer
        ''' <summary>
        ''' A plain integer id; no object is loaded and no association keeps it consistent.
        ''' </summary>
        Public Property AppointmentLocationID() As Integer
            Get
                Return fAppointmentLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("AppointmentLocationID", fAppointmentLocationID, value)
            End Set
        End Property
        Private fAppointmentDate As DateTime
        ''' <summary>
        ''' Date, start time and end time are three separate DateTime values; this class does not
        ''' check that start precedes end or that the times fall on AppointmentDate, so any such
        ''' check lies with the code that sets them.
        ''' </summary>
        Public Property AppointmentDate() As DateTime
            Get
                Return fAppointmentDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentDate", fAppointmentDate, value)
            End Set
        End Property
        Private fAppointmentStartTime As DateTime
        Public Property AppointmentStartTime() As DateTime
            Get
                Return fAppointmentStartTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentStartTime", fAppointmentStartTime, value)
            End Set
        End Property
        Private fAppointmentEndTime As DateTime
        Public Property AppointmentEndTime() As DateTime
            Get
                Return fAppointmentEndTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentEndTime", fAppointmentEndTime, value)
            End Set
        End Property
        Private fAppointmentItemGUID As Items
        ''' <summary>
        ''' Despite the GUID in its name, this property holds an Items object. XPO stores that
        ''' object's key in column AppointmentItemGUID, and the criteria path is
        ''' Fields.AppointmentItemGUID followed by an Items operand.
        ''' </summary>
        <Persistent("AppointmentItemGUID")>
        Public Property AppointmentItemGUID() As Items
            Get
                Return fAppointmentItemGUID
            End Get
            Set(ByVal value As Items)
                SetPropertyValue("AppointmentItemGUID", fAppointmentItemGUID, value)
            End Set
        End Property
        Private fAppointmentReferralGUID As Referral
        ''' <summary>
        ''' Same pattern for Referral: an object reference stored as column AppointmentReferralGUID,
        ''' with no association, so Referral gets no collection of appointments from this
        ''' declaration.
        ''' </summary>
        <Persistent("AppointmentReferralGUID")>
        Public Property AppointmentReferralGUID() As Referral
            Get
                Return fAppointmentReferralGUID
            End Get
            Set(ByVal value As Referral)
                SetPropertyValue("AppointmentReferralGUID", fAppointmentReferralGUID, value)
            End Set
        End Property
        Private fAppointmentTypeID As Integer
        ''' <summary>
        ''' AppointmentTypeID and TypeID are two separate stored integers; nothing in this class
        ''' links them or derives one from the other.
        ''' </summary>
        Public Property AppointmentTypeID() As Integer
            Get
                Return fAppointmentTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("AppointmentTypeID", fAppointmentTypeID, value)
            End Set
        End Property
        Private fTypeID As Integer
        Public Property TypeID() As Integer
            Get
                Return fTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("TypeID", fTypeID, value)
            End Set
        End Property
        Private fLabelID As Integer
        Public Property LabelID() As Integer
            Get
                Return fLabelID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LabelID", fLabelID, value)
            End Set
        End Property
        Private fStatusID As Integer
        ''' <summary>
        ''' LabelID and StatusID are plain integers with no declared reference, so XPO loads nothing
        ''' for them and does not enforce that they point at an existing record.
        ''' </summary>
        Public Property StatusID() As Integer
            Get
                Return fStatusID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("StatusID", fStatusID, value)
            End Set
        End Property
        Private fAppointmentNotes As String
        ''' <summary>
        ''' SizeAttribute.Unlimited makes XPO map a large text column rather than a fixed-length
        ''' one, so this mapping puts no length limit on the notes.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property AppointmentNotes() As String
            Get
                Return fAppointmentNotes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AppointmentNotes", fAppointmentNotes, value)
            End Set
        End Property
        Private fAppointmentCancelled As Boolean
        ''' <summary>
        ''' CanEditAppt returns False as soon as this is True, before any permission check, so a
        ''' cancelled appointment cannot be edited even by its own practitioner.
        ''' </summary>
        Public Property AppointmentCancelled() As Boolean
            Get
                Return fAppointmentCancelled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentCancelled", fAppointmentCancelled, value)
            End Set
        End Property
        Private fCancellationReasonGUID As Guid
        ''' <summary>
        ''' A raw Guid, not a reference: XPO loads no reason object for it, AfterConstruction does
        ''' not set it, and nothing here clears it when AppointmentCancelled changes.
        ''' </summary>
        Public Property CancellationReasonGUID() As Guid
            Get
                Return fCancellationReasonGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CancellationReasonGUID", fCancellationReasonGUID, value)
            End Set
        End Property
        Private fAppointmentArrived As Boolean
        Public Property AppointmentArrived() As Boolean
            Get
                Return fAppointmentArrived
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentArrived", fAppointmentArrived, value)
            End Set
        End Property
        Private fAppointmentLastUpdated As DateTime
        ''' <summary>
        ''' Nothing in this class stamps AppointmentLastUpdated, AppointmentCreated or
        ''' AppointmentCreatedBy; they hold whatever the saving code assigns, and a new object
        ''' starts with DateTime.MinValue and 0.
        ''' </summary>
        Public Property AppointmentLastUpdated() As DateTime
            Get
                Return fAppointmentLastUpdated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentLastUpdated", fAppointmentLastUpdated, value)
            End Set
        End Property
        Private fAppointmentCreated As DateTime
        Public Property AppointmentCreated() As DateTime
            Get
                Return fAppointmentCreated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentCreated", fAppointmentCreated, value)
            End Set
        End Property
        Private fAppointmentCreatedBy As Integer
        Public Property AppointmentCreatedBy() As Integer
            Get
                Return fAppointmentCreatedBy
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("AppointmentCreatedBy", fAppointmentCreatedBy, value)
            End Set
        End Property
        Private fRecurrenceInfo As String
        ''' <summary>
        ''' Held as an unlimited-length string; this class stores the recurrence text as given and
        ''' does not parse it.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property RecurrenceInfo() As String
            Get
                Return fRecurrenceInfo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("RecurrenceInfo", fRecurrenceInfo, value)
            End Set
        End Property
        Private fGoogleEventID As String
        ''' <summary>
        ''' Mapped to at most 255 characters, so a longer event id does not fit the column as
        ''' declared.
        ''' </summary>
        <Size(255)>
        Public Property GoogleEventID() As String
            Get
                Return fGoogleEventID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GoogleEventID", fGoogleEventID, value)
            End Set
        End Property
        ''' <summary>
        ''' The collection end of the association whose reference end is
        ''' AppointmentReminder.Appointment. GetCollection builds it on first access, and adding a
        ''' reminder here sets that reminder's Appointment to this appointment.
        ''' </summary>
        <Association("Appointments-AppointmentReminder")>
        Public ReadOnly Property AppointmentReminder() As XPCollection(Of AppointmentReminder)
            Get
                ' The string passed to GetCollection must match the property name, since XPO finds
                ' the association metadata by it.
                Return GetCollection(Of AppointmentReminder)("AppointmentReminder")
            End Get
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds to Session.DefaultSession, so the Client, Items and Referral objects assigned
            ' to an appointment made this way must come from that same session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            AppointmentGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built once on first read and then reused; Shadows hides the base Fields, so
                ' Appointments.Fields exposes this class's operands.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Each constant equals its property name, which is what XPO criteria resolve, so keep
            ''' them in step when renaming.
            ''' </summary>
            Public Const AppointmentGUIDFieldName As String = "AppointmentGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const PractitionerIDFieldName As String = "PractitionerID"
            Public Const AppointmentLocationIDFieldName As String = "AppointmentLocationID"
            Public Const AppointmentDateFieldName As String = "AppointmentDate"
            Public Const AppointmentStartTimeFieldName As String = "AppointmentStartTime"
            Public Const AppointmentEndTimeFieldName As String = "AppointmentEndTime"
            Public Const AppointmentItemGUIDFieldName As String = "AppointmentItemGUID"
            Public Const AppointmentReferralGUIDFieldName As String = "AppointmentReferralGUID"
            Public Const AppointmentTypeIDFieldName As String = "AppointmentTypeID"
            Public Const TypeIDFieldName As String = "TypeID"
            Public Const LabelIDFieldName As String = "LabelID"
            Public Const StatusIDFieldName As String = "StatusID"
            Public Const AppointmentNotesFieldName As String = "AppointmentNotes"
            Public Const AppointmentCancelledFieldName As String = "AppointmentCancelled"
            Public Const CancellationReasonGUIDFieldName As String = "CancellationReasonGUID"
            Public Const AppointmentArrivedFieldName As String = "AppointmentArrived"
            Public Const AppointmentLastUpdatedFieldName As String = "AppointmentLastUpdated"
            Public Const AppointmentCreatedFieldName As String = "AppointmentCreated"
            Public Const AppointmentCreatedByFieldName As String = "AppointmentCreatedBy"
            Public Const RecurrenceInfoFieldName As String = "RecurrenceInfo"
            Public Const GoogleEventIDFieldName As String = "GoogleEventID"
            Public Const AppointmentReminderFieldName As String = "AppointmentReminder"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AppointmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's FieldsClass prefixed with this property's nested name, so a
            ''' criterion on appointments can test a client field, for example
            ''' Appointments.Fields.Client followed by a Client operand.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property PractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PractitionerIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentLocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentLocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentDateFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentStartTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentStartTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentEndTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentEndTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentItemGUID() As Global.vellaLix.Data.Items.FieldsClass
                Get
                    ' Nests the Items operands under AppointmentItemGUID, for example
                    ' Appointments.Fields.AppointmentItemGUID followed by an Items operand to
                    ' filter appointments by their item.
                    Return New Global.vellaLix.Data.Items.FieldsClass(GetNestedName(AppointmentItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentReferralGUID() As Global.vellaLix.Data.Referral.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Referral.FieldsClass(GetNestedName(AppointmentReferralGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property TypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property LabelID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LabelIDFieldName))
                End Get
            End Property
            Public ReadOnly Property StatusID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StatusIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentNotes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentNotesFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentCancelled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentCancelledFieldName))
                End Get
            End Property
            Public ReadOnly Property CancellationReasonGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CancellationReasonGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentArrived() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentArrivedFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentLastUpdated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentLastUpdatedFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentCreated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentCreatedFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentCreatedBy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentCreatedByFieldName))
                End Get
            End Property
            Public ReadOnly Property RecurrenceInfo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RecurrenceInfoFieldName))
                End Get
            End Property
            Public ReadOnly Property GoogleEventID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GoogleEventIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentReminder() As OperandProperty
                Get
                    ' A plain OperandProperty rather than a nested FieldsClass, because this names
                    ' a collection; filtering on reminder fields needs a collection operator over
                    ' this operand, such as an Exists with a condition on AppointmentReminder
                    ' fields.
                    Return New OperandProperty(GetNestedName(AppointmentReminderFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
