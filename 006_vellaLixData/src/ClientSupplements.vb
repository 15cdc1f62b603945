' Links a client to a supplement through one ClientSupplements row holding a Guid key and two
' references, kept in the ClientGUID and SupplementGUID columns. AfterConstruction gives new
' objects their key, and loaded rows keep the stored one. The setters report changes by name
' through SetPropertyValue. The nested FieldsClass provides criteria operands for the key and
' nested operand sets for Client and Supplements.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ClientSupplements")>
    Partial Public Class ClientSupplements
        Inherits MPBaseObject
        Private fClientSupplementsGUID As Guid
        <Key(False)>
        Public Property ClientSupplementsGUID() As Guid
            Get
                Return fClientSupplementsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientSupplementsGUID", fClientSupplementsGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The column name ClientGUID is shared with the other client link tables. This is a plain
        ''' reference with no Association attribute, so assigning it updates only this row.
        ''' </summary>
        <Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fSupplements As Supplements
        <Persistent("SupplementGUID")>
        Public Property Supplements() As Supplements
            Get
                Return fSupplements
            End Get
            Set(ByVal value As Supplements)
                SetPropertyValue("Supplements", fSupplements, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Falls back to the shared default session, so objects from this constructor may
            ' reference only clients and supplements loaded in that same session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ClientSupplementsGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built on the first read and reused afterwards; the operands themselves are still
                ' new on each call, since the FieldsClass properties construct fresh objects every
                ' time.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ClientSupplementsGUIDFieldName As String = "ClientSupplementsGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const SupplementsFieldName As String = "Supplements"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientSupplementsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientSupplementsGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property Supplements() As Global.vellaLix.Data.Supplements.FieldsClass
                Get
                    ' Builds a Supplements operand set under the "Supplements" path, for criteria
                    ' that look into the referenced supplement.
                    Return New Global.vellaLix.Data.Supplements.FieldsClass(GetNestedName(SupplementsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
