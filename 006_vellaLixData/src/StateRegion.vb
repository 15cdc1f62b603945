' Maps the StateRegion table to an XPO persistent object with an integer key and a region name of
' up to 50 characters. Each setter goes through SetPropertyValue, so a change marks the object
' modified and notifies listeners before the session saves it. The shared Fields instance is built
' on first use and hands out OperandProperty objects for writing criteria against these properties
' by name.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("StateRegion")>
    Partial Public Class StateRegion
        Inherits MPBaseObject
        Private fStateID As Integer
        ''' <summary>
        ''' Key(True) leaves key generation to the store. A new object reads 0 here until it is
        ''' saved, so StateID cannot tell unsaved rows apart.
        ''' </summary>
        <Key(True)>
        Public Property StateID() As Integer
            Get
                Return fStateID
            End Get
            Set(ByVal value As Integer)
                ' SetPropertyValue assigns through the ByRef field and raises the change
                ' notification under the given name, which must match the property name.
                SetPropertyValue("StateID", fStateID, value)
            End Set
        End Property
        Private fStateRegion As String
        <Size(50)>
        Public Property StateRegion() As String
            Get
                Return fStateRegion
            End Get
            Set(ByVal value As String)
                SetPropertyValue("StateRegion", fStateRegion, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds the object to Session.DefaultSession. Objects made this way must not be mixed with
        ''' objects from another session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Creates one shared instance lazily. Its parameterless constructor yields
                ' top-level names such as StateRegion, with no prefix.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const StateIDFieldName As String = "StateID"
            Public Const StateRegionFieldName As String = "StateRegion"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property StateID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StateIDFieldName))
                End Get
            End Property
            Public ReadOnly Property StateRegion() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StateRegionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
