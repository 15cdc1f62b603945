Imports DevExpress.Xpo
Imports System
Imports System.Collections.Generic

Namespace vellaLix.Data
    ''' <summary>
    ''' Base of every persistent class of the part. It keeps, for each object, the list of
    ''' property changes made since it was loaded or last saved, so that callers can see what
    ''' was edited (the appointment book reads Changes after an edit) before committing.
    ''' </summary>
    <NonPersistent(), DeferredDeletion(False)>
    Partial Public MustInherit Class MPBaseObject
        Inherits XPCustomObject

        ''' <summary>
        ''' One property change: the property's name, its value before the first change and its
        ''' value now.
        ''' </summary>
        Public Class Change
            Public Sub New(ByVal propertyName As String, ByVal prevValue As Object, ByVal value As Object)
                Me.PropertyName = propertyName
                Me.PrevValue = prevValue
                Me.Value = value
            End Sub
            Public Property PropertyName As String
            Public Property PrevValue As Object
            Public Property Value As Object
        End Class

        ' Made on first use: AfterConstruction (which sets new objects' keys) runs inside the base
        ' constructor, before this class's field initialisers.
        Private _changes As List(Of Change)

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' The changes since the object was loaded or saved, one per property; a property
        ''' changed twice keeps its first previous value and its latest value.
        ''' </summary>
        Public ReadOnly Property Changes As List(Of Change)
            Get
                If _changes Is Nothing Then _changes = New List(Of Change)
                Return _changes
            End Get
        End Property

        Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.OnChanged(propertyName, oldValue, newValue)
            If IsLoading Then Return
            Dim existing As Change = Changes.Find(Function(c) c.PropertyName = propertyName)
            If existing Is Nothing Then
                Changes.Add(New Change(propertyName, oldValue, newValue))
            Else
                existing.Value = newValue
            End If
        End Sub

        Protected Overrides Sub OnSaved()
            MyBase.OnSaved()
            Changes.Clear()
        End Sub

        Public Shadows Class FieldsClass
            Inherits PersistentBase.FieldsClass
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
        End Class
    End Class
End Namespace
