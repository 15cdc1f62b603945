' Maps the MaintenanceItems table to a persistent object whose integer key the database generates,
' with three text columns and a visibility flag. Each setter goes through SetPropertyValue, which
' calls OnChanged only when the value differs. MPBaseObject's OnChanged then records the edit in
' Changes until the next save. The nested FieldsClass and the shared Fields instance give criteria
' code the property names, both as constants and as OperandProperty values.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MaintenanceItems")>
    Partial Public Class MaintenanceItems
        Inherits MPBaseObject
        Private fMaintenanceItemID As Integer
        ''' <summary>
        ''' Key(True) has XPO take the key from the database on insert, so a new object reads 0 here
        ''' until it has been saved.
        ''' </summary>
        <Key(True)>
        Public Property MaintenanceItemID() As Integer
            Get
                Return fMaintenanceItemID
            End Get
            Set(ByVal value As Integer)
                ' The name passed here must equal the property's own name. It becomes
                ' Change.PropertyName and matches the FieldsClass constant, so a different string
                ' would record edits under a name no lookup uses.
                SetPropertyValue("MaintenanceItemID", fMaintenanceItemID, value)
            End Set
        End Property
        Private fAppComponent As String
        <Size(100)>
        Public Property AppComponent() As String
            Get
                Return fAppComponent
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AppComponent", fAppComponent, value)
            End Set
        End Property
        Private fMaintenanceItemDescription As String
        <Size(100)>
        Public Property MaintenanceItemDescription() As String
            Get
                Return fMaintenanceItemDescription
            End Get
            Set(ByVal value As String)
                ' Example: a loaded row holding "x" set to "y" and then "z" gives one Change, with
                ' PrevValue "x" and Value "z". Setting it back to "x" keeps that entry, so
                ' HasChanges stays true until the object is saved.
                SetPropertyValue("MaintenanceItemDescription", fMaintenanceItemDescription, value)
            End Set
        End Property
        Private fMaintenanceItemDescriptionLong As String
        <Size(255)>
        Public Property MaintenanceItemDescriptionLong() As String
            Get
                Return fMaintenanceItemDescriptionLong
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MaintenanceItemDescriptionLong", fMaintenanceItemDescriptionLong, value)
            End Set
        End Property
        Private fItemVisible As Boolean
        Public Property ItemVisible() As Boolean
            Get
                Return fItemVisible
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ItemVisible", fItemVisible, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds the object to XPO's process-wide default session rather than one the caller
            ' chose, and objects that reference each other must share a session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Nothing is assigned because the database supplies the key, unlike the GUID-keyed
        ''' classes.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built on first read and then reused; FieldsClass holds no per-object state, so
                ' one instance serves all callers.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const MaintenanceItemIDFieldName As String = "MaintenanceItemID"
            Public Const AppComponentFieldName As String = "AppComponent"
            Public Const MaintenanceItemDescriptionFieldName As String = "MaintenanceItemDescription"
            Public Const MaintenanceItemDescriptionLongFieldName As String = "MaintenanceItemDescriptionLong"
            Public Const ItemVisibleFieldName As String = "ItemVisible"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property MaintenanceItemID() As OperandProperty
                Get
                    ' Through Fields, which has no prefix, this yields the bare name
                    ' "MaintenanceItemID". A FieldsClass built with a path gets
                    ' "path.MaintenanceItemID", because GetNestedName joins them.
                    Return New OperandProperty(GetNestedName(MaintenanceItemIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppComponent() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppComponentFieldName))
                End Get
            End Property
            Public ReadOnly Property MaintenanceItemDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MaintenanceItemDescriptionFieldName))
                End Get
            End Property
            Public ReadOnly Property MaintenanceItemDescriptionLong() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MaintenanceItemDescriptionLongFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemVisible() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemVisibleFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
