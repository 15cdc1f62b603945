' Maps the Titles table to a GUID key, a title of up to 50 characters and a gender value of up to
' 10. The store does not generate the key, so AfterConstruction gives each object created in code
' a new GUID. Setters go through SetPropertyValue so the session tracks changes. Fields returns
' one shared FieldsClass for building criteria by property name.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Titles")>
    Partial Public Class Titles
        Inherits MPBaseObject
        Private fTitleGUID As Guid
        ''' <summary>
        ''' Key(False) means the key must be set in code. Until AfterConstruction runs it would be
        ''' Guid.Empty, which every other unset title would share.
        ''' </summary>
        <Key(False)>
        Public Property TitleGUID() As Guid
            Get
                Return fTitleGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("TitleGUID", fTitleGUID, value)
            End Set
        End Property
        Private fTitle As String
        <Size(50)>
        Public Property Title() As String
            Get
                Return fTitle
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Title", fTitle, value)
            End Set
        End Property
        Private fTitleGender As String
        ''' <summary>
        ''' A free string of at most 10 characters; this class does not limit it to particular
        ''' values.
        ''' </summary>
        <Size(10)>
        Public Property TitleGender() As String
            Get
                Return fTitleGender
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TitleGender", fTitleGender, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses Session.DefaultSession, so the object is saved and loaded through the shared
            ' default session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            TitleGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first access and then reused for every later call.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const TitleGUIDFieldName As String = "TitleGUID"
            Public Const TitleFieldName As String = "Title"
            Public Const TitleGenderFieldName As String = "TitleGender"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property TitleGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TitleGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Title() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TitleFieldName))
                End Get
            End Property
            Public ReadOnly Property TitleGender() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TitleGenderFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
