' Maps each row of the ReportDefinition table to an XPO persistent object that holds a report's
' name, description, query text and layout text. The object creates its own Guid key when it is
' new. Every setter passes its value through SetPropertyValue, so the session sees the change and
' can write it on the next commit. The nested FieldsClass is reached through the shared Fields
' property and supplies criteria operands named after the properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ReportDefinition")>
    Partial Public Class ReportDefinition
        Inherits MPBaseObject
        Private fID As Guid
        ''' <summary>
        ''' Key(False) tells XPO not to generate this key. AfterConstruction therefore has to give
        ''' every new report a fresh Guid before it is saved.
        ''' </summary>
        <Key(False)>
        Public Property ID() As Guid
            Get
                Return fID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ID", fID, value)
            End Set
        End Property
        Private fReportName As String
        ''' <summary>
        ''' Declares a column length of 100 characters. ReportDescription below uses 255.
        ''' </summary>
        <Size(100)>
        Public Property ReportName() As String
            Get
                Return fReportName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReportName", fReportName, value)
            End Set
        End Property
        Private fReportQueryString As String
        ''' <summary>
        ''' Unlimited size maps the query text to an unbounded text column rather than a
        ''' fixed-length one.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ReportQueryString() As String
            Get
                Return fReportQueryString
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReportQueryString", fReportQueryString, value)
            End Set
        End Property
        Private fReportDescription As String
        <Size(255)>
        Public Property ReportDescription() As String
            Get
                Return fReportDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReportDescription", fReportDescription, value)
            End Set
        End Property
        Private fReportLayout As String
        ''' <summary>
        ''' The layout text is unbounded as well, like the query string.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ReportLayout() As String
            Get
                Return fReportLayout
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReportLayout", fReportLayout, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds the object to XPO's static default session. Code that holds its own Session should
        ''' pass it to the other constructor instead.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Nothing else in this class assigns ID. Without the assignment below, every new report
        ''' would keep Guid.Empty, and a second insert would collide on the key.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base class's Fields, so ReportDefinition.Fields yields this type's
        ''' operands. The instance is created on first read and then reused.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const IDFieldName As String = "ID"
            Public Const ReportNameFieldName As String = "ReportName"
            Public Const ReportQueryStringFieldName As String = "ReportQueryString"
            Public Const ReportDescriptionFieldName As String = "ReportDescription"
            Public Const ReportLayoutFieldName As String = "ReportLayout"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The propertyName passed here becomes the prefix that GetNestedName puts before each
            ''' field name. This lets a referencing type's FieldsClass reach these fields through a
            ''' reference.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReportName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReportNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ReportQueryString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReportQueryStringFieldName))
                End Get
            End Property
            Public ReadOnly Property ReportDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReportDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property ReportLayout() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReportLayoutFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
