' Holds one appointment row per object as a shape for data rather than a mapped table: the
' NonPersistent attribute keeps XPO from creating, querying or saving a table for this class, so
' instances hold whatever the code that builds them assigns. Every setter goes through
' SetPropertyValue, so bound editors receive change notifications just as they would for
' persistent classes. The nested FieldsClass supplies name constants and criteria operands for
' these six members, so filters over the rows can be built without literal strings.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' A client's appointments that no invoice bills yet: the rows of sp_ClientAppointmentsNotInvoiced.
    ''' </summary>
    <NonPersistent()>
    Partial Public Class ClientAppointmentsNotInvoiced
        Inherits MPBaseObject
        ''' <summary>
        ''' Nothing in this class assigns the key, unlike the sibling classes that call Guid.NewGuid
        ''' in AfterConstruction; it stays Guid.Empty until the code filling the row sets it.
        ''' </summary>
        Private fAppointmentGUID As Guid
        ''' <summary>
        ''' Key(False) makes AppointmentGUID the object's identity without any generation by XPO, so
        ''' whoever fills these objects must supply a distinct value per row.
        ''' </summary>
        <Key(False)>
        Public Property AppointmentGUID() As Guid
            Get
                Return fAppointmentGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue compares old and new values and raises the change notification
                ' only when they differ; the string must match the property name exactly for bound
                ' controls to refresh.
                SetPropertyValue("AppointmentGUID", fAppointmentGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The date, start time and end time are three independent DateTime values; nothing here
        ''' combines them or enforces that the end follows the start.
        ''' </summary>
        Private fAppointmentDate As DateTime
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
        ''' <summary>
        ''' A second Guid distinct from the key; the class never compares the two values.
        ''' </summary>
        Private fAppointmentItemGUID As Guid
        Public Property AppointmentItemGUID() As Guid
            Get
                Return fAppointmentItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AppointmentItemGUID", fAppointmentItemGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Integer with a default of 0 until assigned.
        ''' </summary>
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
        ''' Ties the object to the given session, which owns it for change tracking.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses XPO's shared default session when no session is passed.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Only calls the base; no key is generated here, because AppointmentGUID comes from the
        ''' data supplied.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' Shared cache of the FieldsClass instance, created on the first read of Fields and reused
        ''' after that.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base Fields so this type's members appear alongside the inherited
        ''' ones.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' The constants equal the property names, which is what criteria resolve against.
            ''' </summary>
            Public Const AppointmentGUIDFieldName As String = "AppointmentGUID"
            Public Const AppointmentDateFieldName As String = "AppointmentDate"
            Public Const AppointmentStartTimeFieldName As String = "AppointmentStartTime"
            Public Const AppointmentEndTimeFieldName As String = "AppointmentEndTime"
            Public Const AppointmentItemGUIDFieldName As String = "AppointmentItemGUID"
            Public Const PractitionerIDFieldName As String = "PractitionerID"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' With a prefix such as "Row", GetNestedName turns "PractitionerID" into
            ''' "Row.PractitionerID", for reaching these members through another object.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each getter builds a new OperandProperty on every call; two reads give separate but
            ''' equal operands.
            ''' </summary>
            Public ReadOnly Property AppointmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentGUIDFieldName))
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
            Public ReadOnly Property AppointmentItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PractitionerIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
