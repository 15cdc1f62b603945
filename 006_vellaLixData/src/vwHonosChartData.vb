' Maps rows of the vwHonosChartData view, one consultation per row, with its client, its
' appointment date and the decimal score held in CNumeric20. GetData selects one client's rows
' ordered by AppointmentDate, which gives a series in time order. FieldsClass, shared through
' Fields, names the four columns for use in criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' HoNOS scores (CNumeric20) of a client's consultations by appointment date.
    ''' </summary>
    <Persistent("vwHonosChartData")>
    Partial Public Class vwHonosChartData
        Inherits MPBaseObject
        Private fConsultationGUID As Guid
        ''' <summary>
        ''' Key(False) makes the consultation Guid the identity of each row. The view supplies the
        ''' value.
        ''' </summary>
        <Key(False)>
        Public Property ConsultationGUID() As Guid
            Get
                Return fConsultationGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ConsultationGUID", fConsultationGUID, value)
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
        Private fAppointmentDate As DateTime
        Public Property AppointmentDate() As DateTime
            Get
                Return fAppointmentDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentDate", fAppointmentDate, value)
            End Set
        End Property
        ''' <summary>
        ''' The score is kept under its stored column name CNumeric20. The property name must match
        ''' the view column for the mapping to hold.
        ''' </summary>
        Private fCNumeric20 As Decimal
        Public Property CNumeric20() As Decimal
            Get
                Return fCNumeric20
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric20", fCNumeric20, value)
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
        Public Shared Function GetData(ByVal clientGUID As Guid) As XPDataView
            ' ORDER BY AppointmentDate sorts ascending, so points run from oldest to newest.
            ' Consultations that share one appointment date have no defined order between them.
            ' @p0 takes clientGUID.
            Return ViewData.DataView(GetType(vwHonosChartData), "WHERE ClientGUID = @p0 ORDER BY AppointmentDate", clientGUID)
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The first read creates the instance, and later reads reuse it.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' One constant and one operand per mapped property, matching the property names exactly.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ConsultationGUIDFieldName As String = "ConsultationGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const AppointmentDateFieldName As String = "AppointmentDate"
            Public Const CNumeric20FieldName As String = "CNumeric20"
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
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentDateFieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric20() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric20FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
