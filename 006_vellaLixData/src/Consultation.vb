Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Consultation")>
    Partial Public Class Consultation
        Inherits MPBaseObject
        Private fConsultationGUID As Guid
        <Key(False)>
        Public Property ConsultationGUID() As Guid
            Get
                Return fConsultationGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ConsultationGUID", fConsultationGUID, value)
            End Set
        End Property
        Private fAppointmentGUID As Guid
        Public Property AppointmentGUID() As Guid
            Get
                Return fAppointmentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AppointmentGUID", fAppointmentGUID, value)
            End Set
        End Property
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fConsultationDate As DateTime
        Public Property ConsultationDate() As DateTime
            Get
                Return fConsultationDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ConsultationDate", fConsultationDate, value)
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
            ConsultationGUID = Guid.NewGuid()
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
            Public Const ConsultationGUIDFieldName As String = "ConsultationGUID"
            Public Const AppointmentGUIDFieldName As String = "AppointmentGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const ConsultationDateFieldName As String = "ConsultationDate"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ConsultationGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ConsultationDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationDateFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
