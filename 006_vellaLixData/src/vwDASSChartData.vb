' Maps the vwDASSChartData view to an XPO class in the same shape as vwDASS21ChartData: keyed by
' consultation, with a client Guid, an appointment date and three Decimal score columns. Rows are
' fetched through the shared GetData. It hands ViewData.DataView a parameterised WHERE/ORDER BY
' fragment and returns an XPDataView sorted by appointment date. Setters store through
' SetPropertyValue so change notification follows the property names, and FieldsClass, reached via
' the shared Fields property, turns those names into criteria operands.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' DASS scores (depression, anxiety, stress in CNumeric61 to 63) of a client's consultations by appointment date.
    ''' </summary>
    <Persistent("vwDASSChartData")>
    Partial Public Class vwDASSChartData
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) makes ConsultationGUID the identity XPO uses for rows of this view, with no
        ''' value generated on save.
        ''' </summary>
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
        ''' <summary>
        ''' The Guid that GetData matches against; stored as a plain value, so no client object is
        ''' loaded with the row.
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
        ''' Decimal keeps the scores exact; with no column name given, XPO maps these properties to
        ''' view columns of the same names.
        ''' </summary>
        Private fCNumeric61 As Decimal
        Public Property CNumeric61() As Decimal
            Get
                Return fCNumeric61
            End Get
            Set(ByVal value As Decimal)
                ' The first argument of SetPropertyValue names the property for change
                ' notification and must match the property name exactly.
                SetPropertyValue("CNumeric61", fCNumeric61, value)
            End Set
        End Property
        Private fCNumeric62 As Decimal
        Public Property CNumeric62() As Decimal
            Get
                Return fCNumeric62
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric62", fCNumeric62, value)
            End Set
        End Property
        Private fCNumeric63 As Decimal
        Public Property CNumeric63() As Decimal
            Get
                Return fCNumeric63
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric63", fCNumeric63, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses Session.DefaultSession, which every object created this way shares.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Called only for new objects created in code; loading rows from the view does not run it.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Public Shared Function GetData(ByVal clientGUID As Guid) As XPDataView
            ' clientGUID is bound to @p0 apart from the SQL text. ORDER BY AppointmentDate returns
            ' the client's consultations oldest first, and consultations that share a date come
            ' back in no defined order.
            Return ViewData.DataView(GetType(vwDASSChartData), "WHERE ClientGUID = @p0 ORDER BY AppointmentDate", clientGUID)
        End Function
        ''' <summary>
        ''' Built on the first access to Fields and kept for later calls; Shadows hides the base
        ''' class's Fields property.
        ''' </summary>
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
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const AppointmentDateFieldName As String = "AppointmentDate"
            ''' <summary>
            ''' String forms of the property names, for places that take a column name rather than
            ''' an operand.
            ''' </summary>
            Public Const CNumeric61FieldName As String = "CNumeric61"
            Public Const CNumeric62FieldName As String = "CNumeric62"
            Public Const CNumeric63FieldName As String = "CNumeric63"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ConsultationGUID() As OperandProperty
                Get
                    ' Builds a fresh OperandProperty on each read. For example, Fields.ClientGUID
                    ' = New OperandValue(g) filters the same way GetData's WHERE clause does.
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
            Public ReadOnly Property CNumeric61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric61FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric62FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric63FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
