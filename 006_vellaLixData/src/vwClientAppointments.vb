' Maps the vwClientAppointments database view onto an XPO class with one row per appointment. Each
' row holds the client GUID, start, end and date, the practitioner's ID and name, the item
' description and a cancelled flag. Properties store into backing fields through SetPropertyValue
' under their own names. GetSelectedData is the only query. It joins the caller's WHERE and ORDER
' BY text into one string and passes it with this type to ViewData.Data, which returns raw
' SelectedData. Column order therefore matters to readers that index by position. FieldsClass
' supplies the same column names as constants and as OperandProperty objects.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Appointments with practitioner and item names, for a client's appointment list. The column order is the one ConsultationOutput reads: 1 the appointment, 2 its start, 7 the item's description.
    ''' </summary>
    <Persistent("vwClientAppointments")>
    Partial Public Class vwClientAppointments
        Inherits MPBaseObject
        ''' <summary>
        ''' The client GUID is an ordinary column, not the key. Many appointment rows share it, and
        ''' a client's list is picked out by filtering on it.
        ''' </summary>
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The row key. Key(False) disables generation, so XPO identifies rows by the appointment
        ''' GUID from the view.
        ''' </summary>
        Private fAppointmentGUID As Guid
        <Key(False)>
        Public Property AppointmentGUID() As Guid
            Get
                Return fAppointmentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AppointmentGUID", fAppointmentGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' AppointmentStartTime, AppointmentEndTime and AppointmentDate are three separate DateTime
        ''' columns. A caller filtering by day can use AppointmentDate without comparing time
        ''' ranges.
        ''' </summary>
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
        Private fAppointmentDate As DateTime
        Public Property AppointmentDate() As DateTime
            Get
                Return fAppointmentDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentDate", fAppointmentDate, value)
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
        ''' <summary>
        ''' The practitioner's display name. PractitionerID above is the integer ID that filters
        ''' use; this string is for showing.
        ''' </summary>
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
        Private fItemDescription As String
        <Size(250)>
        Public Property ItemDescription() As String
            Get
                Return fItemDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemDescription", fItemDescription, value)
            End Set
        End Property
        ''' <summary>
        ''' Cancelled appointments stay in the view with this flag set. GetSelectedData applies no
        ''' filter of its own, so excluding them is up to the caller's WHERE text.
        ''' </summary>
        Private fAppointmentCancelled As Boolean
        Public Property AppointmentCancelled() As Boolean
            Get
                Return fAppointmentCancelled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentCancelled", fAppointmentCancelled, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' The parameterless constructor binds the object to XPO's Session.DefaultSession. The
        ''' Session overload is used when the object must live in a specific session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' XPO calls AfterConstruction only for new objects, not loaded rows. This override just
        ''' calls the base.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The rows selected by the caller's WHERE clause (the view is aliased TM1), in the caller's
        ''' order.
        ''' </summary>
        Public Shared Function GetSelectedData(ByVal whereClause As String, ByVal orderBy As String) As SelectedData
            ' The two strings are joined with one space and nothing else. For example, whereClause
            ' "WHERE TM1.ClientGUID = X" and orderBy "ORDER BY TM1.AppointmentStartTime" become a
            ' single text. An empty orderBy leaves the where text with a trailing space. Both
            ' arguments are used as written, with no parameters, so they must already be valid SQL
            ' for the view.
            Return ViewData.Data(GetType(vwClientAppointments), whereClause & " " & orderBy)
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first access and cached in the shared field. Shadows gives this type
                ' its own Fields, separate from the base class's.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The constants must equal the property names above. The SetPropertyValue calls and any
        ''' hand-written criteria use the same strings.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const AppointmentGUIDFieldName As String = "AppointmentGUID"
            Public Const AppointmentStartTimeFieldName As String = "AppointmentStartTime"
            Public Const AppointmentEndTimeFieldName As String = "AppointmentEndTime"
            Public Const AppointmentDateFieldName As String = "AppointmentDate"
            Public Const PractitionerIDFieldName As String = "PractitionerID"
            Public Const UserFirstLastNameFieldName As String = "UserFirstLastName"
            Public Const ItemDescriptionFieldName As String = "ItemDescription"
            Public Const AppointmentCancelledFieldName As String = "AppointmentCancelled"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Every operand property returns a new OperandProperty named through GetNestedName,
            ''' which is rebuilt on each read.
            ''' </summary>
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentGUIDFieldName))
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
            Public ReadOnly Property AppointmentDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentDateFieldName))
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
            Public ReadOnly Property ItemDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentCancelled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentCancelledFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
