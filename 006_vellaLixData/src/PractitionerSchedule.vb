' Maps one row of the PractitionerSchedule table to an XPO object describing a scheduled block. It
' holds a resource number, text fields, start and end times, an all-day flag, three integer codes,
' and recurrence and reminder text. Each setter passes through SetPropertyValue, so XPO records
' the change for the next commit, and a new object receives a fresh Guid key in AfterConstruction.
' There are no reference properties: ResourceID is a plain integer, so criteria cannot navigate
' from it to another object. The nested FieldsClass, reached through the shared Fields property,
' returns one operand per property for building criteria such as a range on StartDate and EndDate.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("PractitionerSchedule")>
    Partial Public Class PractitionerSchedule
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) means XPO leaves key generation to the object. AfterConstruction assigns a
        ''' new Guid for each newly created schedule row.
        ''' </summary>
        Private fPractitionerScheduleGUID As Guid
        <Key(False)>
        Public Property PractitionerScheduleGUID() As Guid
            Get
                Return fPractitionerScheduleGUID
            End Get
            Set(ByVal value As Guid)
                ' Routing through SetPropertyValue marks the object changed. Without it, a unit of
                ' work would not include the new key when committing.
                SetPropertyValue("PractitionerScheduleGUID", fPractitionerScheduleGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' This is stored as a number, not an object reference, so XPO does no join and no check
        ''' that a matching resource exists. An unset value stays 0.
        ''' </summary>
        Private fResourceID As Integer
        Public Property ResourceID() As Integer
            Get
                Return fResourceID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ResourceID", fResourceID, value)
            End Set
        End Property
        Private fLocation As String
        ''' <summary>
        ''' The 255-character limit only shapes the column. This setter does not trim or reject
        ''' longer text.
        ''' </summary>
        <Size(255)>
        Public Property Location() As String
            Get
                Return fLocation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Location", fLocation, value)
            End Set
        End Property
        Private fSubject As String
        <Size(255)>
        Public Property Subject() As String
            Get
                Return fSubject
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Subject", fSubject, value)
            End Set
        End Property
        Private fDescription As String
        ''' <summary>
        ''' Unlimited size makes XPO map this to a large text column with no length cap, unlike the
        ''' 255-character Location and Subject.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property Description() As String
            Get
                Return fDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Description", fDescription, value)
            End Set
        End Property
        ''' <summary>
        ''' DateTime is a value type, so an unset start reads as DateTime.MinValue, never Nothing.
        ''' Nothing in this class checks that EndDate falls on or after StartDate.
        ''' </summary>
        Private fStartDate As DateTime
        Public Property StartDate() As DateTime
            Get
                Return fStartDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("StartDate", fStartDate, value)
            End Set
        End Property
        Private fEndDate As DateTime
        ''' <summary>
        ''' EndDate is set independently of StartDate. Moving one does not shift the other, so
        ''' callers that move a block must update both.
        ''' </summary>
        Public Property EndDate() As DateTime
            Get
                Return fEndDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("EndDate", fEndDate, value)
            End Set
        End Property
        Private fAllDay As Boolean
        ''' <summary>
        ''' This flag is stored on its own. Setting it does not change StartDate or EndDate in this
        ''' class.
        ''' </summary>
        Public Property AllDay() As Boolean
            Get
                Return fAllDay
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AllDay", fAllDay, value)
            End Set
        End Property
        ''' <summary>
        ''' AppointmentType, Label and Status are bare integers whose meanings are not defined in
        ''' this class. Each defaults to 0 and is stored exactly as given.
        ''' </summary>
        Private fAppointmentType As Integer
        Public Property AppointmentType() As Integer
            Get
                Return fAppointmentType
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("AppointmentType", fAppointmentType, value)
            End Set
        End Property
        Private fLabel As Integer
        Public Property Label() As Integer
            Get
                Return fLabel
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Label", fLabel, value)
            End Set
        End Property
        ''' <summary>
        ''' Status has no range check here. Any Integer value the caller supplies is stored and read
        ''' back unchanged.
        ''' </summary>
        Private fStatus As Integer
        Public Property Status() As Integer
            Get
                Return fStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Status", fStatus, value)
            End Set
        End Property
        Private fRecurrenceInfo As String
        ''' <summary>
        ''' This is kept as opaque text that nothing in this class parses or validates. Whatever
        ''' writes it must also be able to read that format back.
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
        Private fReminderInfo As String
        ''' <summary>
        ''' Like RecurrenceInfo, this is unlimited opaque text that is stored and returned without
        ''' interpretation.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ReminderInfo() As String
            Get
                Return fReminderInfo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReminderInfo", fReminderInfo, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Objects created here live in Session.DefaultSession. Use the session constructor to
        ''' create them inside a caller's unit of work so they commit with it.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            PractitionerScheduleGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is created lazily once and reused on every access.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Every member here is a plain OperandProperty, because this class has no reference
        ''' properties whose field sets could be nested.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const PractitionerScheduleGUIDFieldName As String = "PractitionerScheduleGUID"
            Public Const ResourceIDFieldName As String = "ResourceID"
            Public Const LocationFieldName As String = "Location"
            Public Const SubjectFieldName As String = "Subject"
            Public Const DescriptionFieldName As String = "Description"
            Public Const StartDateFieldName As String = "StartDate"
            Public Const EndDateFieldName As String = "EndDate"
            Public Const AllDayFieldName As String = "AllDay"
            Public Const AppointmentTypeFieldName As String = "AppointmentType"
            Public Const LabelFieldName As String = "Label"
            Public Const StatusFieldName As String = "Status"
            Public Const RecurrenceInfoFieldName As String = "RecurrenceInfo"
            Public Const ReminderInfoFieldName As String = "ReminderInfo"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' A non-empty prefix makes each operand below resolve through a reference of that
            ''' name. The parameterless constructor yields names at the root.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property PractitionerScheduleGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PractitionerScheduleGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ResourceID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ResourceIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Location() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationFieldName))
                End Get
            End Property
            Public ReadOnly Property Subject() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SubjectFieldName))
                End Get
            End Property
            Public ReadOnly Property Description() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property StartDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StartDateFieldName))
                End Get
            End Property
            Public ReadOnly Property EndDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EndDateFieldName))
                End Get
            End Property
            Public ReadOnly Property AllDay() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AllDayFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property Label() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LabelFieldName))
                End Get
            End Property
            Public ReadOnly Property Status() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StatusFieldName))
                End Get
            End Property
            Public ReadOnly Property RecurrenceInfo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RecurrenceInfoFieldName))
                End Get
            End Property
            Public ReadOnly Property ReminderInfo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReminderInfoFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
