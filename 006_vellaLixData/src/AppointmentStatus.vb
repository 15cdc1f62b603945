Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("AppointmentStatus")>
    Partial Public Class AppointmentStatus
        Inherits MPBaseObject
        Private fAppointmentStatusGUID As Guid
        <Key(False)>
        Public Property AppointmentStatusGUID() As Guid
            Get
                Return fAppointmentStatusGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AppointmentStatusGUID", fAppointmentStatusGUID, value)
            End Set
        End Property
        Private fStatusID As Integer
        Public Property StatusID() As Integer
            Get
                Return fStatusID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("StatusID", fStatusID, value)
            End Set
        End Property
        Private fDisplayName As String
        <Size(50)>
        Public Property DisplayName() As String
            Get
                Return fDisplayName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DisplayName", fDisplayName, value)
            End Set
        End Property
        Private fColour As Integer
        Public Property Colour() As Integer
            Get
                Return fColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Colour", fColour, value)
            End Set
        End Property
        Private fInactive As Boolean
        Public Property Inactive() As Boolean
            Get
                Return fInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Inactive", fInactive, value)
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
            AppointmentStatusGUID = Guid.NewGuid()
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
            Public Const AppointmentStatusGUIDFieldName As String = "AppointmentStatusGUID"
            Public Const StatusIDFieldName As String = "StatusID"
            Public Const DisplayNameFieldName As String = "DisplayName"
            Public Const ColourFieldName As String = "Colour"
            Public Const InactiveFieldName As String = "Inactive"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AppointmentStatusGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentStatusGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property StatusID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StatusIDFieldName))
                End Get
            End Property
            Public ReadOnly Property DisplayName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DisplayNameFieldName))
                End Get
            End Property
            Public ReadOnly Property Colour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ColourFieldName))
                End Get
            End Property
            Public ReadOnly Property Inactive() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InactiveFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
