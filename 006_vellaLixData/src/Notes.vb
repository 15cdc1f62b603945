' Maps each row of the Notes table to an XPO object that one user writes, which can be addressed
' to another user and flagged for popup delivery and acknowledgement. Every setter goes through
' SetPropertyValue, so the session tracks changes and saves only modified objects. A new object
' gets a fresh GUID key in AfterConstruction, while objects loaded from the database keep theirs.
' The shared Fields instance supplies typed operands for building filter criteria, and the
' FieldsClass constants hold the property names that both those operands and the setters use.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Notes")>
    Partial Public Class Notes
        Inherits MPBaseObject
        Private fNoteGUID As Guid
        ''' <summary>
        ''' Key(False) turns off automatic key generation, so the GUID must be set in code before
        ''' the first save; AfterConstruction does this for new objects.
        ''' </summary>
        <Key(False)>
        Public Property NoteGUID() As Guid
            Get
                Return fNoteGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue writes the backing field by reference and raises a change
                ' notification only when the value differs, which is what marks the object for
                ' saving; the name string must match the property name exactly.
                SetPropertyValue("NoteGUID", fNoteGUID, value)
            End Set
        End Property
        Private fUserID As Integer
        ''' <summary>
        ''' UserID and SendToUserID are plain integers rather than object references, so XPO neither
        ''' loads a user record nor checks that the ID exists; an unset value stays 0.
        ''' </summary>
        Public Property UserID() As Integer
            Get
                Return fUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("UserID", fUserID, value)
            End Set
        End Property
        Private fSendToUserID As Integer
        Public Property SendToUserID() As Integer
            Get
                Return fSendToUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("SendToUserID", fSendToUserID, value)
            End Set
        End Property
        ''' <summary>
        ''' Neither NoteDate nor NoteCreated is filled in by this class; callers assign both.
        ''' </summary>
        Private fNoteDate As DateTime
        Public Property NoteDate() As DateTime
            Get
                Return fNoteDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("NoteDate", fNoteDate, value)
            End Set
        End Property
        Private fNoteCreated As DateTime
        Public Property NoteCreated() As DateTime
            Get
                Return fNoteCreated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("NoteCreated", fNoteCreated, value)
            End Set
        End Property
        Private fNoteText As String
        ''' <summary>
        ''' Unlimited size makes XPO create the widest text column the provider offers instead of
        ''' its default 100-character column, so long notes are not held to a fixed width.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property NoteText() As String
            Get
                Return fNoteText
            End Get
            Set(ByVal value As String)
                SetPropertyValue("NoteText", fNoteText, value)
            End Set
        End Property
        Private fIsPublic As Boolean
        Public Property IsPublic() As Boolean
            Get
                Return fIsPublic
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsPublic", fIsPublic, value)
            End Set
        End Property
        Private fSendAsPopup As Boolean
        Public Property SendAsPopup() As Boolean
            Get
                Return fSendAsPopup
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("SendAsPopup", fSendAsPopup, value)
            End Set
        End Property
        Private fUserAcknowledged As Boolean
        Public Property UserAcknowledged() As Boolean
            Get
                Return fUserAcknowledged
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UserAcknowledged", fUserAcknowledged, value)
            End Set
        End Property
        ''' <summary>
        ''' Nullable, so a note that has not been acknowledged can store no time; this setter does
        ''' not touch UserAcknowledged, so callers set the flag and the time together.
        ''' </summary>
        Private fUserAcknowledgedTime As DateTime?
        Public Property UserAcknowledgedTime() As DateTime?
            Get
                Return fUserAcknowledgedTime
            End Get
            Set(ByVal value As DateTime?)
                SetPropertyValue("UserAcknowledgedTime", fUserAcknowledgedTime, value)
            End Set
        End Property
        ''' <summary>
        ''' Used by XPO when it loads rows, and by callers that create notes in a specific session
        ''' or unit of work.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds the object to the shared default session, so it is saved there rather than in any
        ''' unit of work the caller holds.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            NoteGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows the base Fields, so Notes.Fields returns the Notes-specific operands; the
        ''' instance is created on first use and reused afterward.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each operand property builds its name through GetNestedName, so the same class works
        ''' both from Notes.Fields and when nested under the path of a referencing class.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' These constants must stay identical to the property names passed to
            ''' SetPropertyValue, because criteria built from them are resolved against property
            ''' names, not column names.
            ''' </summary>
            Public Const NoteGUIDFieldName As String = "NoteGUID"
            Public Const UserIDFieldName As String = "UserID"
            Public Const SendToUserIDFieldName As String = "SendToUserID"
            Public Const NoteDateFieldName As String = "NoteDate"
            Public Const NoteCreatedFieldName As String = "NoteCreated"
            Public Const NoteTextFieldName As String = "NoteText"
            Public Const IsPublicFieldName As String = "IsPublic"
            Public Const SendAsPopupFieldName As String = "SendAsPopup"
            Public Const UserAcknowledgedFieldName As String = "UserAcknowledged"
            Public Const UserAcknowledgedTimeFieldName As String = "UserAcknowledgedTime"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' A referencing class's FieldsClass calls this with the path to this object, so the
            ''' operands below carry that path as a prefix.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property NoteGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NoteGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property SendToUserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SendToUserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property NoteDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NoteDateFieldName))
                End Get
            End Property
            Public ReadOnly Property NoteCreated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NoteCreatedFieldName))
                End Get
            End Property
            Public ReadOnly Property NoteText() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NoteTextFieldName))
                End Get
            End Property
            Public ReadOnly Property IsPublic() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsPublicFieldName))
                End Get
            End Property
            Public ReadOnly Property SendAsPopup() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SendAsPopupFieldName))
                End Get
            End Property
            Public ReadOnly Property UserAcknowledged() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserAcknowledgedFieldName))
                End Get
            End Property
            Public ReadOnly Property UserAcknowledgedTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserAcknowledgedTimeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
