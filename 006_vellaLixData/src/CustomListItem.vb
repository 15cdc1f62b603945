' Maps a row of the CustomListItem table to an XPO persistent object that links an item name to a
' parent list through that list's GUID. A new object gets a fresh random key in AfterConstruction,
' and every property setter goes through SetPropertyValue so the owning Session records the change
' until the caller commits. The nested FieldsClass holds the column names as constants and as
' OperandProperty values for building query criteria. Callers reach it through the shared Fields
' property.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CustomListItem")>
    Partial Public Class CustomListItem
        Inherits MPBaseObject
        Private fCustomListItemGUID As Guid
        ''' <summary>
        ''' Key(False) tells XPO not to generate this key, so the GUID assigned in AfterConstruction
        ''' is the value that gets saved.
        ''' </summary>
        <Key(False)>
        Public Property CustomListItemGUID() As Guid
            Get
                Return fCustomListItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListItemGUID", fCustomListItemGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The parent list is held as a plain Guid, not an object reference, so XPO neither loads
        ''' that list nor checks that it exists. The value stays Guid.Empty until a caller sets it.
        ''' </summary>
        Private fCustomListGUID As Guid
        Public Property CustomListGUID() As Guid
            Get
                Return fCustomListGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListGUID", fCustomListGUID, value)
            End Set
        End Property
        Private fCustomListItemName As String
        ''' <summary>
        ''' Size(100) limits the column to 100 characters. The other partial part of this class
        ''' declares ItemName with the same limit over its own separate field.
        ''' </summary>
        <Size(100)>
        Public Property CustomListItemName() As String
            Get
                Return fCustomListItemName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustomListItemName", fCustomListItemName, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' This constructor binds the object to Session.DefaultSession, so it only fits code that
        ''' works in that shared session rather than in a session it passes in.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            CustomListItemGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The FieldsClass is created on first read and reused after that. Shadows hides
                ' the base class's Fields, so CustomListItem.Fields returns the type with this
                ' class's members.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const CustomListItemGUIDFieldName As String = "CustomListItemGUID"
            Public Const CustomListGUIDFieldName As String = "CustomListGUID"
            Public Const CustomListItemNameFieldName As String = "CustomListItemName"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CustomListItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CustomListGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CustomListItemName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListItemNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
