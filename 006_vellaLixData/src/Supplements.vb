' Maps the Supplements table: a GUID key and a description of up to 255 characters. The store does
' not generate the key, so AfterConstruction assigns a fresh GUID when an object is created in
' code, before it is first saved. Setters go through SetPropertyValue for change tracking. The
' shared Fields instance supplies OperandProperty objects for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Supplements")>
    Partial Public Class Supplements
        Inherits MPBaseObject
        Private fSupplementGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO does not generate this key, so it has to hold a value before
        ''' saving. A new Guid field is Guid.Empty until AfterConstruction replaces it.
        ''' </summary>
        <Key(False)>
        Public Property SupplementGUID() As Guid
            Get
                Return fSupplementGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("SupplementGUID", fSupplementGUID, value)
            End Set
        End Property
        Private fSupplementDescription As String
        <Size(255)>
        Public Property SupplementDescription() As String
            Get
                Return fSupplementDescription
            End Get
            Set(ByVal value As String)
                ' The 255 passed to Size sets the column width for this text; the value goes
                ' through SetPropertyValue like every other setter.
                SetPropertyValue("SupplementDescription", fSupplementDescription, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses Session.DefaultSession, so this object saves and loads through the shared
            ' default session rather than a caller's session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            SupplementGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built once and reused; every property on it creates a new OperandProperty on
                ' each call.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const SupplementGUIDFieldName As String = "SupplementGUID"
            Public Const SupplementDescriptionFieldName As String = "SupplementDescription"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property SupplementGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SupplementGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property SupplementDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SupplementDescriptionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
