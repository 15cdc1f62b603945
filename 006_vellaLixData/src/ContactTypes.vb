' Maps the ContactTypes lookup table, where each row gives a contact type a name of up to 50
' characters and a reminder-template flag. Unlike the Guid-keyed classes here, its integer key is
' generated by the database. AfterConstruction therefore assigns nothing, and a new object's key
' stays 0 until it is saved. Setters route through SetPropertyValue for change tracking, and the
' shared Fields instance offers criteria paths for the three columns.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ContactTypes")>
    Partial Public Class ContactTypes
        Inherits MPBaseObject
        Private fContactTypeID As Integer
        ''' <summary>
        ''' Key(True) leaves the value to the database identity column, and XPO reads it back after
        ''' the insert. Do not rely on the ID before the object is committed.
        ''' </summary>
        <Key(True)>
        Public Property ContactTypeID() As Integer
            Get
                Return fContactTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ContactTypeID", fContactTypeID, value)
            End Set
        End Property
        Private fContactType As String
        ''' <summary>
        ''' Size(50) fixes the column length, which bounds the longest type name the table can hold.
        ''' </summary>
        <Size(50)>
        Public Property ContactType() As String
            Get
                Return fContactType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ContactType", fContactType, value)
            End Set
        End Property
        Private fReminderTemplateTypes As Boolean
        Public Property ReminderTemplateTypes() As Boolean
            Get
                Return fReminderTemplateTypes
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ReminderTemplateTypes", fReminderTemplateTypes, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' No key is set here, because the identity value is filled in on save.
        ''' </summary>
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
        ''' Shadows hides the base FieldsClass, so ContactTypes.Fields returns this class's members
        ''' while the inherited ones stay reachable.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ContactTypeIDFieldName As String = "ContactTypeID"
            Public Const ContactTypeFieldName As String = "ContactType"
            Public Const ReminderTemplateTypesFieldName As String = "ReminderTemplateTypes"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ContactTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property ReminderTemplateTypes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReminderTemplateTypesFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
