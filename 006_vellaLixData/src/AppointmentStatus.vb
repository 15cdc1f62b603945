' Maps the AppointmentStatus table: a status with an integer key, a display name of up to 50
' characters, a colour value and two flags. Unlike the GUID-keyed classes beside it, the key here
' is generated by XPO, so AfterConstruction assigns nothing and a new status has Id 0 until it is
' saved. The Fields object supplies operands for criteria on each of these columns.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("AppointmentStatus")>
    Partial Public Class AppointmentStatus
        Inherits MPBaseObject
        Private fId As Integer
        ''' <summary>
        ''' Key(True) lets XPO generate the integer key when the object is first saved, so a new
        ''' status reads Id 0 before then.
        ''' </summary>
        <Key(True)>
        Public Property Id() As Integer
            Get
                Return fId
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Id", fId, value)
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
        Private fColor As Integer
        ''' <summary>
        ''' Stored as a plain Integer; this class does no conversion to or from a colour type, so
        ''' any mapping happens where the value is read.
        ''' </summary>
        Public Property Color() As Integer
            Get
                Return fColor
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Color", fColor, value)
            End Set
        End Property
        Private fInactive As Boolean
        ''' <summary>
        ''' Inactive is only a stored flag; nothing in this class filters inactive statuses out, so
        ''' queries that should skip them must test this field.
        ''' </summary>
        Public Property Inactive() As Boolean
            Get
                Return fInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Inactive", fInactive, value)
            End Set
        End Property
        Private fSystem As Boolean
        ''' <summary>
        ''' System is only a stored flag here; nothing in this class prevents editing or deleting a
        ''' row with System True.
        ''' </summary>
        Public Property System() As Boolean
            Get
                Return fSystem
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("System", fSystem, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' Calls only the base; no key is set because Id is generated on save, unlike the Guid
            ' keys of the other classes.
            MyBase.AfterConstruction()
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
            Public Const IdFieldName As String = "Id"
            Public Const DisplayNameFieldName As String = "DisplayName"
            Public Const ColorFieldName As String = "Color"
            Public Const InactiveFieldName As String = "Inactive"
            Public Const SystemFieldName As String = "System"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Id() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IdFieldName))
                End Get
            End Property
            Public ReadOnly Property DisplayName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DisplayNameFieldName))
                End Get
            End Property
            Public ReadOnly Property Color() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ColorFieldName))
                End Get
            End Property
            Public ReadOnly Property Inactive() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InactiveFieldName))
                End Get
            End Property
            Public ReadOnly Property System() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SystemFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
