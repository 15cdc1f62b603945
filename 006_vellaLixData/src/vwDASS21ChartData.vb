' Maps the vwDASS21ChartData view to an XPO class keyed by consultation, with a client Guid, an
' appointment date and three Decimal score columns. GetData passes a SQL WHERE and ORDER BY
' fragment to ViewData.DataView, with the client Guid as a separate parameter. It returns an
' XPDataView for binding, already in appointment-date order. Setters go through SetPropertyValue,
' and the nested FieldsClass, exposed by the shared Fields property, offers operands for criteria
' over the same columns.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' DASS21 scores (CNumeric64 to 66) of a client's consultations by appointment date.
    ''' </summary>
    <Persistent("vwDASS21ChartData")>
    Partial Public Class vwDASS21ChartData
        Inherits MPBaseObject
        ''' <summary>
        ''' ConsultationGUID is the key and Key(False) means XPO does not generate it, so XPO
        ''' identifies each row by its consultation.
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
        ''' ClientGUID is the value GetData filters on; it is a plain Guid property, not a reference
        ''' to a client object.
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
        ''' The three scores are Decimal, so fractional values read from the view are kept exactly.
        ''' </summary>
        Private fCNumeric64 As Decimal
        Public Property CNumeric64() As Decimal
            Get
                Return fCNumeric64
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric64", fCNumeric64, value)
            End Set
        End Property
        Private fCNumeric65 As Decimal
        Public Property CNumeric65() As Decimal
            Get
                Return fCNumeric65
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric65", fCNumeric65, value)
            End Set
        End Property
        Private fCNumeric66 As Decimal
        Public Property CNumeric66() As Decimal
            Get
                Return fCNumeric66
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric66", fCNumeric66, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' The parameterless constructor attaches to the shared Session.DefaultSession rather than
        ''' a unit of work of its own.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Runs for objects created in code only, not for loaded rows; nothing is added to the
        ''' base.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Public Shared Function GetData(ByVal clientGUID As Guid) As XPDataView
            ' The fragment refers to @p0, and clientGUID is handed over as an argument rather than
            ' joined into the text. ORDER BY AppointmentDate returns a client's consultations
            ' oldest first; two on the same date have no further order in this SQL.
            Return ViewData.DataView(GetType(vwDASS21ChartData), "WHERE ClientGUID = @p0 ORDER BY AppointmentDate", clientGUID)
        End Function
        ''' <summary>
        ''' Created once on the first read of Fields; Shadows replaces the base Fields for this
        ''' class.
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
            ''' <summary>
            ''' Name constants matching the properties, including the two columns named in GetData's
            ''' SQL, ClientGUID and AppointmentDate.
            ''' </summary>
            Public Const ConsultationGUIDFieldName As String = "ConsultationGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const AppointmentDateFieldName As String = "AppointmentDate"
            Public Const CNumeric64FieldName As String = "CNumeric64"
            Public Const CNumeric65FieldName As String = "CNumeric65"
            Public Const CNumeric66FieldName As String = "CNumeric66"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ConsultationGUID() As OperandProperty
                Get
                    ' Each read returns a new OperandProperty for criteria. For example,
                    ' Fields.AppointmentDate >= New OperandValue(startDate) limits rows to those
                    ' from a start date onward.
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
            Public ReadOnly Property CNumeric64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric64FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric65() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric65FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric66() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric66FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
