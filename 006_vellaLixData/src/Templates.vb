' Maps the Templates table to an integer-keyed message template with a contact type id, a name and
' unbounded text. The class is partial: its other declaration adds MessageSubjectLine and
' DefaultTemplate, which have no constants or operands in this FieldsClass. The store generates
' the key, so AfterConstruction only calls the base, and a new template reads TemplateID 0 until
' it is saved. Setters go through SetPropertyValue for change tracking, and Fields supplies
' operands for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Templates")>
    Partial Public Class Templates
        Inherits MPBaseObject
        Private fTemplateID As Integer
        ''' <summary>
        ''' Key(True) leaves numbering to the store. Two unsaved templates both read 0 here, so code
        ''' must not use this value as an identity before saving.
        ''' </summary>
        <Key(True)>
        Public Property TemplateID() As Integer
            Get
                Return fTemplateID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("TemplateID", fTemplateID, value)
            End Set
        End Property
        Private fContactTypeID As Integer
        ''' <summary>
        ''' A plain integer, not a reference, so no association or nested field set comes from it;
        ''' it is 0 when unset.
        ''' </summary>
        Public Property ContactTypeID() As Integer
            Get
                Return fContactTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ContactTypeID", fContactTypeID, value)
            End Set
        End Property
        Private fTemplateName As String
        ''' <summary>
        ''' Column width for the name is 100 characters.
        ''' </summary>
        <Size(100)>
        Public Property TemplateName() As String
            Get
                Return fTemplateName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TemplateName", fTemplateName, value)
            End Set
        End Property
        Private fTemplateText As String
        ''' <summary>
        ''' Unlimited size maps to the store's large-text type, so the template body has no fixed
        ''' length limit.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property TemplateText() As String
            Get
                Return fTemplateText
            End Get
            Set(ByVal value As String)
                SetPropertyValue("TemplateText", fTemplateText, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds to Session.DefaultSession, the shared session, rather than a caller's session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Operands here cover only the four properties declared in this file. Criteria on
        ''' MessageSubjectLine or DefaultTemplate use their names as strings.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const TemplateIDFieldName As String = "TemplateID"
            Public Const ContactTypeIDFieldName As String = "ContactTypeID"
            Public Const TemplateNameFieldName As String = "TemplateName"
            Public Const TemplateTextFieldName As String = "TemplateText"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property TemplateID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TemplateIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property TemplateName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TemplateNameFieldName))
                End Get
            End Property
            Public ReadOnly Property TemplateText() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TemplateTextFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
