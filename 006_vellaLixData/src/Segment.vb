' Maps the Segment table to an XPO object that holds only a segment name, under a Guid key the
' object creates for itself when new. The setters pass each change through SetPropertyValue so the
' session tracks it. The nested FieldsClass supplies criteria operands named after the two
' properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Segment")>
    Partial Public Class Segment
        Inherits MPBaseObject
        Private fSegmentGUID As Guid
        ''' <summary>
        ''' XPO does not generate this key. Nothing in this class other than AfterConstruction
        ''' assigns it, and without that step every new segment would share Guid.Empty.
        ''' </summary>
        <Key(False)>
        Public Property SegmentGUID() As Guid
            Get
                Return fSegmentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("SegmentGUID", fSegmentGUID, value)
            End Set
        End Property
        Private fSegmentName As String
        ''' <summary>
        ''' The name maps to a column 100 characters long.
        ''' </summary>
        <Size(100)>
        Public Property SegmentName() As String
            Get
                Return fSegmentName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SegmentName", fSegmentName, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses XPO's static default session. Pass an explicit Session to the other constructor
        ''' when the object must join a particular unit of work.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            SegmentGUID = Guid.NewGuid()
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
            Public Const SegmentGUIDFieldName As String = "SegmentGUID"
            Public Const SegmentNameFieldName As String = "SegmentName"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property SegmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SegmentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property SegmentName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SegmentNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
