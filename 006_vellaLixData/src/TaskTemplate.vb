' Maps the TaskTemplate table to a GUID-keyed template with a name, a default message, an integer
' default delay and a file name. Task refers to it through its TaskTemplate property, which is
' stored in Task's TaskTemplateGUID column; nothing here links back to tasks. AfterConstruction
' sets the GUID for objects created in code, and setters go through SetPropertyValue for change
' tracking. FieldsClass also serves as a nested field set when Task.FieldsClass builds it with a
' prefix.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("TaskTemplate")>
    Partial Public Class TaskTemplate
        Inherits MPBaseObject
        Private fTaskTemplateGUID As Guid
        ''' <summary>
        ''' The store does not generate this key. Its value is what Task's TaskTemplateGUID column
        ''' holds for every task that uses this template, so it stays fixed once tasks point at it.
        ''' </summary>
        <Key(False)>
        Public Property TaskTemplateGUID() As Guid
            Get
                Return fTaskTemplateGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("TaskTemplateGUID", fTaskTemplateGUID, value)
            End Set
        End Property
        Private fName As String
        ''' <summary>
        ''' Column width is 100 characters.
        ''' </summary>
        <Size(100)>
        Public Property Name() As String
            Get
                Return fName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Name", fName, value)
            End Set
        End Property
        Private fDefaultMessage As String
        ''' <summary>
        ''' Unlimited size maps to a large-text column, matching Task.Message, which is stored the
        ''' same way.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property DefaultMessage() As String
            Get
                Return fDefaultMessage
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DefaultMessage", fDefaultMessage, value)
            End Set
        End Property
        Private fDefaultDelay As Integer
        ''' <summary>
        ''' A plain integer whose unit is not stated in this class; it is 0 when never set.
        ''' </summary>
        Public Property DefaultDelay() As Integer
            Get
                Return fDefaultDelay
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("DefaultDelay", fDefaultDelay, value)
            End Set
        End Property
        Private fFileName As String
        ''' <summary>
        ''' Only a name of up to 255 characters; no file content is held in the row.
        ''' </summary>
        <Size(255)>
        Public Property FileName() As String
            Get
                Return fFileName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FileName", fFileName, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses Session.DefaultSession. A template made this way can only be assigned to tasks
            ' in that same session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            TaskTemplateGUID = Guid.NewGuid()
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
            Public Const TaskTemplateGUIDFieldName As String = "TaskTemplateGUID"
            Public Const NameFieldName As String = "Name"
            Public Const DefaultMessageFieldName As String = "DefaultMessage"
            Public Const DefaultDelayFieldName As String = "DefaultDelay"
            Public Const FileNameFieldName As String = "FileName"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Called by Task.FieldsClass with the property name TaskTemplate. The prefix it passes
            ''' turns every operand below into a path through a task's TaskTemplate reference rather
            ''' than a bare name.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property TaskTemplateGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TaskTemplateGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Name() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NameFieldName))
                End Get
            End Property
            Public ReadOnly Property DefaultMessage() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DefaultMessageFieldName))
                End Get
            End Property
            Public ReadOnly Property DefaultDelay() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DefaultDelayFieldName))
                End Get
            End Property
            Public ReadOnly Property FileName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FileNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
