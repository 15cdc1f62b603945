' Maps the CustomList table, where each row names a list with a Guid key and a name of up to 100
' characters. A new object gets its key in AfterConstruction because XPO does not generate it.
' Setters route through SetPropertyValue so the session records edits, and the shared Fields
' instance gives criteria paths for the key and the name.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CustomList")>
    Partial Public Class CustomList
        Inherits MPBaseObject
        Private fCustomListGUID As Guid
        ''' <summary>
        ''' Set once for a new object. CustomListField carries a plain Guid named CustomListGUID
        ''' rather than a reference, so any match made through that value depends on this key not
        ''' changing after save.
        ''' </summary>
        <Key(False)>
        Public Property CustomListGUID() As Guid
            Get
                Return fCustomListGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListGUID", fCustomListGUID, value)
            End Set
        End Property
        Private fCustomListName As String
        ''' <summary>
        ''' Size(100) bounds the column; names longer than that do not fit the stored field.
        ''' </summary>
        <Size(100)>
        Public Property CustomListName() As String
            Get
                Return fCustomListName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustomListName", fCustomListName, value)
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
            CustomListGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built on the first Fields access and reused for every later one.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Shadows replaces the base Fields type for this class, adding operands for the key and
        ''' the name.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const CustomListGUIDFieldName As String = "CustomListGUID"
            Public Const CustomListNameFieldName As String = "CustomListName"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CustomListGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CustomListName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
