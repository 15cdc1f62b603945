' Maps the Task table to a GUID-keyed record. It is tied to a Client through a two-way association
' and to a TaskTemplate through a one-way reference. It also holds a message, a user list string,
' a creator id, three dates, completion and SMS-reply flags, and an attachment name.
' AfterConstruction gives each object created in code its own GUID key before it is first saved.
' Every setter passes through SetPropertyValue, so the session tracks which tasks changed. Fields
' builds criteria operands; its Client and TaskTemplate entries return those types' own
' FieldsClass, so criteria can reach their properties through the reference.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Task")>
    Partial Public Class Task
        Inherits MPBaseObject
        Private fTaskGUID As Guid
        ''' <summary>
        ''' Key(False) means the GUID must be set in code. A task read back from the table keeps its
        ''' stored value, and a new one gets a fresh value in AfterConstruction.
        ''' </summary>
        <Key(False)>
        Public Property TaskGUID() As Guid
            Get
                Return fTaskGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("TaskGUID", fTaskGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The association name pairs this reference with the Client end that carries the same
        ''' name, so XPO can keep both ends in step. Persistent names the foreign-key column Client.
        ''' </summary>
        <Association("Client-Task"), Persistent("Client")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fTaskTemplate As TaskTemplate
        ''' <summary>
        ''' This property has no Association attribute, so the template has no collection of its
        ''' tasks. The column TaskTemplateGUID stores the referenced template's key,
        ''' TaskTemplate.TaskTemplateGUID. Assigning Nothing leaves the column null.
        ''' </summary>
        <Persistent("TaskTemplateGUID")>
        Public Property TaskTemplate() As TaskTemplate
            Get
                Return fTaskTemplate
            End Get
            Set(ByVal value As TaskTemplate)
                SetPropertyValue("TaskTemplate", fTaskTemplate, value)
            End Set
        End Property
        Private fMessage As String
        ''' <summary>
        ''' Unlimited size maps to the store's large-text column type rather than a bounded string,
        ''' so long messages are not cut to a fixed width.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property Message() As String
            Get
                Return fMessage
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Message", fMessage, value)
            End Set
        End Property
        Private fUserIDs As String
        ''' <summary>
        ''' All user IDs share one string of at most 255 characters rather than a relation. A
        ''' criterion for a single user therefore has to match inside this text.
        ''' </summary>
        <Size(255)>
        Public Property UserIDs() As String
            Get
                Return fUserIDs
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserIDs", fUserIDs, value)
            End Set
        End Property
        ''' <summary>
        ''' A plain integer, not a reference to a user object; it is 0 when never set.
        ''' </summary>
        Private fCreatedByUserID As Integer
        Public Property CreatedByUserID() As Integer
            Get
                Return fCreatedByUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CreatedByUserID", fCreatedByUserID, value)
            End Set
        End Property
        ''' <summary>
        ''' DateCreated, DateDue and DateCompleted are non-nullable DateTime values. An unset date
        ''' therefore holds DateTime.MinValue, never Nothing.
        ''' </summary>
        Private fDateCreated As DateTime
        Public Property DateCreated() As DateTime
            Get
                Return fDateCreated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DateCreated", fDateCreated, value)
            End Set
        End Property
        Private fDateDue As DateTime
        Public Property DateDue() As DateTime
            Get
                Return fDateDue
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DateDue", fDateDue, value)
            End Set
        End Property
        Private fDateCompleted As DateTime
        Public Property DateCompleted() As DateTime
            Get
                Return fDateCompleted
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DateCompleted", fDateCompleted, value)
            End Set
        End Property
        ''' <summary>
        ''' Completed and DateCompleted are separate columns and are not linked to each other here.
        ''' Whoever sets one decides the other.
        ''' </summary>
        Private fCompleted As Boolean
        Public Property Completed() As Boolean
            Get
                Return fCompleted
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Completed", fCompleted, value)
            End Set
        End Property
        ''' <summary>
        ''' Only a name or path of up to 255 characters; the file's content is not part of this row.
        ''' </summary>
        Private fFileAttachment As String
        <Size(255)>
        Public Property FileAttachment() As String
            Get
                Return fFileAttachment
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FileAttachment", fFileAttachment, value)
            End Set
        End Property
        Private fIsSMSReply As Boolean
        Public Property IsSMSReply() As Boolean
            Get
                Return fIsSMSReply
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsSMSReply", fIsSMSReply, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds to Session.DefaultSession. Assigning a Client or TaskTemplate loaded in a
        ''' different session to this object is not allowed in XPO.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            TaskGUID = Guid.NewGuid()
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
            Public Const TaskGUIDFieldName As String = "TaskGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const TaskTemplateFieldName As String = "TaskTemplate"
            Public Const MessageFieldName As String = "Message"
            Public Const UserIDsFieldName As String = "UserIDs"
            Public Const CreatedByUserIDFieldName As String = "CreatedByUserID"
            Public Const DateCreatedFieldName As String = "DateCreated"
            Public Const DateDueFieldName As String = "DateDue"
            Public Const DateCompletedFieldName As String = "DateCompleted"
            Public Const CompletedFieldName As String = "Completed"
            Public Const FileAttachmentFieldName As String = "FileAttachment"
            Public Const IsSMSReplyFieldName As String = "IsSMSReply"
            ''' <summary>
            ''' Used by the shared Fields instance. Operands built from it carry bare names such as
            ''' DateDue.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property TaskGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TaskGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's own FieldsClass, built with this property's name as its prefix.
            ''' Task.Fields.Client therefore yields operands for Client properties reached through
            ''' the task's reference.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns the same kind of nested field set for the template.
            ''' Task.Fields.TaskTemplate.Name addresses the template's Name through each task's
            ''' TaskTemplate reference, for use in a criterion on tasks.
            ''' </summary>
            Public ReadOnly Property TaskTemplate() As Global.vellaLix.Data.TaskTemplate.FieldsClass
                Get
                    Return New Global.vellaLix.Data.TaskTemplate.FieldsClass(GetNestedName(TaskTemplateFieldName))
                End Get
            End Property
            Public ReadOnly Property Message() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MessageFieldName))
                End Get
            End Property
            Public ReadOnly Property UserIDs() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDsFieldName))
                End Get
            End Property
            Public ReadOnly Property CreatedByUserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CreatedByUserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property DateCreated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DateCreatedFieldName))
                End Get
            End Property
            Public ReadOnly Property DateDue() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DateDueFieldName))
                End Get
            End Property
            Public ReadOnly Property DateCompleted() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DateCompletedFieldName))
                End Get
            End Property
            Public ReadOnly Property Completed() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CompletedFieldName))
                End Get
            End Property
            Public ReadOnly Property FileAttachment() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FileAttachmentFieldName))
                End Get
            End Property
            Public ReadOnly Property IsSMSReply() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsSMSReplyFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
