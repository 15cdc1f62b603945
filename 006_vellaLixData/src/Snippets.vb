' Maps the Snippets table to an XPO object holding one text snippet: a short description, a plain
' text body and a rich text body, with each body in an unbounded column. Each snippet belongs to
' at most one SnippetCategory, through a reference stored as the category's Guid. That reference
' is the many side of the association whose collection lives on SnippetCategory, so changing one
' side updates the other. A new snippet gets its own Guid key in AfterConstruction. The nested
' FieldsClass returns SnippetCategory's FieldsClass for the reference, so criteria can filter by
' the category's members.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Snippets")>
    Partial Public Class Snippets
        Inherits MPBaseObject
        Private fSnippetGUID As Guid
        ''' <summary>
        ''' XPO leaves key generation to this class, which does it when a new snippet is
        ''' constructed.
        ''' </summary>
        <Key(False)>
        Public Property SnippetGUID() As Guid
            Get
                Return fSnippetGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("SnippetGUID", fSnippetGUID, value)
            End Set
        End Property
        Private fSnippetCategory As SnippetCategory
        ''' <summary>
        ''' Stored in the column SnippetCategoryGUID, which holds the category's Guid key. A Nothing
        ''' reference leaves the snippet without a category.
        ''' </summary>
        <Association("SnippetCategory-Snippets"), Persistent("SnippetCategoryGUID")>
        Public Property SnippetCategory() As SnippetCategory
            Get
                Return fSnippetCategory
            End Get
            Set(ByVal value As SnippetCategory)
                SetPropertyValue("SnippetCategory", fSnippetCategory, value)
            End Set
        End Property
        Private fSnippetDescription As String
        <Size(100)>
        Public Property SnippetDescription() As String
            Get
                Return fSnippetDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SnippetDescription", fSnippetDescription, value)
            End Set
        End Property
        Private fSnippetText As String
        ''' <summary>
        ''' SnippetText and SnippetRichText are separate unbounded columns, and setting one does not
        ''' change the other.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property SnippetText() As String
            Get
                Return fSnippetText
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SnippetText", fSnippetText, value)
            End Set
        End Property
        Private fSnippetRichText As String
        <Size(SizeAttribute.Unlimited)>
        Public Property SnippetRichText() As String
            Get
                Return fSnippetRichText
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SnippetRichText", fSnippetRichText, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds the snippet to XPO's static default session. Callers with their own unit of work
        ''' should use the Session constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' No category is assigned here, so a new snippet stays uncategorised until SnippetCategory
        ''' is set.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            SnippetGUID = Guid.NewGuid()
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
            Public Const SnippetGUIDFieldName As String = "SnippetGUID"
            Public Const SnippetCategoryFieldName As String = "SnippetCategory"
            Public Const SnippetDescriptionFieldName As String = "SnippetDescription"
            Public Const SnippetTextFieldName As String = "SnippetText"
            Public Const SnippetRichTextFieldName As String = "SnippetRichText"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property SnippetGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns SnippetCategory's FieldsClass prefixed with this member's name. For example,
            ''' Snippets.Fields.SnippetCategory.SnippetCategoryDescription yields the path
            ''' SnippetCategory.SnippetCategoryDescription, which can filter snippets by their
            ''' category's description.
            ''' </summary>
            Public ReadOnly Property SnippetCategory() As Global.vellaLix.Data.SnippetCategory.FieldsClass
                Get
                    Return New Global.vellaLix.Data.SnippetCategory.FieldsClass(GetNestedName(SnippetCategoryFieldName))
                End Get
            End Property
            Public ReadOnly Property SnippetDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property SnippetText() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetTextFieldName))
                End Get
            End Property
            Public ReadOnly Property SnippetRichText() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SnippetRichTextFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
