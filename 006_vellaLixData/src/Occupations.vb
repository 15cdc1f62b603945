' Maps each row of the Occupations table to an XPO object that holds one occupation name under a
' GUID key. A new object receives its key in AfterConstruction, and the setters go through
' SetPropertyValue so the session tracks changes. The shared Fields instance supplies operands for
' criteria on the two properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Occupations")>
    Partial Public Class Occupations
        Inherits MPBaseObject
        Private fOccupationGUID As Guid
        <Key(False)>
        Public Property OccupationGUID() As Guid
            Get
                Return fOccupationGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("OccupationGUID", fOccupationGUID, value)
            End Set
        End Property
        Private fOccupation As String
        ''' <summary>
        ''' The column is created 100 characters wide; this class does not shorten longer values
        ''' before they reach the database.
        ''' </summary>
        <Size(100)>
        Public Property Occupation() As String
            Get
                Return fOccupation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Occupation", fOccupation, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Objects made with this constructor live in the shared default session rather than in
            ' a caller's unit of work.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            OccupationGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first access and then reused; it is built with no nested path, so its
                ' operands name the properties directly.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const OccupationGUIDFieldName As String = "OccupationGUID"
            Public Const OccupationFieldName As String = "Occupation"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property OccupationGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OccupationGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Occupation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OccupationFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
