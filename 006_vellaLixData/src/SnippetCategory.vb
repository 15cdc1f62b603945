' Maps the SnippetCategory table to an XPO object that groups Snippets rows under a description
' and an integer colour value, keyed by a Guid created for each new category. The Snippets
' collection is the one side of the SnippetCategory-Snippets association and is paired with the
' SnippetCategory reference on Snippets. XPO returns that collection through GetCollection when it
' is read. Every setter routes through SetPropertyValue so the session tracks changes, and the
' nested FieldsClass gives criteria operands for all four members.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("SnippetCategory")>
    Partial Public Class SnippetCategory
        Inherits MPBaseObject
        Private fSnippetCategoryGUID As Guid
        ''' <summary>
        ''' The Guid is assigned in AfterConstruction. A Snippets row stores this value in its
        ''' SnippetCategoryGUID column to point at the category.
        ''' </summary>
        <Key(False)>
        Public Property SnippetCategoryGUID() As Guid
            Get
                Return fSnippetCategoryGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("SnippetCategoryGUID", fSnippetCategoryGUID, value)
            End Set
        End Property
        Private fSnippetCategoryDescription As String
        <Size(100)>
        Public Property SnippetCategoryDescription() As String
            Get
                Return fSnippetCategoryDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SnippetCategoryDescription", fSnippetCategoryDescription, value)
            End Set
        End Property
        Private fSnippetCategoryColour As Integer
        ''' <summary>
        ''' Stored as a plain integer; this class does no conversion to or from any colour type.
        ''' </summary>
        Public Property SnippetCategoryColour() As Integer
            Get
                Return fSnippetCategoryColour
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("SnippetCategoryColour", fSnippetCategoryColour, value)
            End Set
        End Property
        ''' <summary>
        ''' The name must equal the association name on Snippets.SnippetCategory. Adding a Snippets
        ''' object to this collection sets its SnippetCategory to this category, and setting that
        ''' reference adds the snippet here.
        ''' </summary>
        <Association("SnippetCategory-Snippets")>
        Public ReadOnly Property Snippets() As XPCollection(Of Snippets)
            Get
                Return GetCollection(Of Snippets)("Snippets")
            End Get
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Attaches the category to XPO's static default session instead of a caller-supplied one.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            SnippetCategoryGUID = Guid.NewGuid()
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
            Public Const SnippetCategoryGUIDFieldName As String = "SnippetCategoryGUID"
            Public Const SnippetCategoryDescriptionFieldName As String = "SnippetCategoryDescription"
            Public Const SnippetCategoryColourFieldName As String = "SnippetCategoryColour"
            Public Const SnippetsFieldName As String = "Snippets"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property SnippetCategoryGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetCategoryGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property SnippetCategoryDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetCategoryDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property SnippetCategoryColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetCategoryColourFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Like the other collection member in this document, it is exposed as a plain operand,
            ''' so criteria cannot chain into the collected snippets' fields from it.
            ''' </summary>
            Public ReadOnly Property Snippets() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
