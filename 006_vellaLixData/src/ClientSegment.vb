' Persists a client's membership in a segment as a ClientSegment row with a Guid key, references
' to a Client and a Segment, free-text remarks and a selection flag. Unlike the other client link
' rows here, the Client reference belongs to the named association "Client-Segments". XPO can
' therefore keep a collection on Client, declared under the same name, in step with these rows.
' New objects get their key in AfterConstruction, each setter reports changes through
' SetPropertyValue, and FieldsClass turns every member into a criteria operand or a nested path.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ClientSegment")>
    Partial Public Class ClientSegment
        Inherits MPBaseObject
        Private fClientSegmentGUID As Guid
        <Key(False)>
        Public Property ClientSegmentGUID() As Guid
            Get
                Return fClientSegmentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientSegmentGUID", fClientSegmentGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The association name must be spelled the same on both ends. When this reference is set,
        ''' XPO adds the row to the matching collection of that client, and it takes the row out
        ''' again when the reference changes.
        ''' </summary>
        <Association("Client-Segments"), Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fSegment As Segment
        <Persistent("SegmentGUID")>
        Public Property Segment() As Segment
            Get
                Return fSegment
            End Get
            Set(ByVal value As Segment)
                SetPropertyValue("Segment", fSegment, value)
            End Set
        End Property
        Private fRemarks As String
        ''' <summary>
        ''' Unlimited size maps Remarks to a large-text column; left at the XPO default, a string
        ''' column holds 100 characters.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property Remarks() As String
            Get
                Return fRemarks
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Remarks", fRemarks, value)
            End Set
        End Property
        Private fIsSelected As Boolean
        ''' <summary>
        ''' A Boolean column with no null state: a new segment link starts at False, and only an
        ''' assignment sets it.
        ''' </summary>
        Public Property IsSelected() As Boolean
            Get
                Return fIsSelected
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsSelected", fIsSelected, value)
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
            ClientSegmentGUID = Guid.NewGuid()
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
            Public Const ClientSegmentGUIDFieldName As String = "ClientSegmentGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const SegmentFieldName As String = "Segment"
            Public Const RemarksFieldName As String = "Remarks"
            Public Const IsSelectedFieldName As String = "IsSelected"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientSegmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientSegmentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    ' Returns a Client operand set rooted at the "Client" path, so conditions on
                    ' the client's own members can be written against ClientSegment rows.
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property Segment() As Global.vellaLix.Data.Segment.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Segment.FieldsClass(GetNestedName(SegmentFieldName))
                End Get
            End Property
            Public ReadOnly Property Remarks() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RemarksFieldName))
                End Get
            End Property
            Public ReadOnly Property IsSelected() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsSelectedFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
