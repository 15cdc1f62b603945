' Stores one link between a client and a medical condition as a row of the ClientMedicalConditions
' table. Each row has its own Guid key plus two references, saved in the ClientGUID and
' MedicalConditionGUID columns. A new object gets its key from AfterConstruction because XPO is
' told not to generate it, and both references stay Nothing until they are set. Every setter goes
' through SetPropertyValue so the session tracks the change. The shared Fields object hands out
' criteria operands, including nested ones that walk into Client and MedicalConditions.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ClientMedicalConditions")>
    Partial Public Class ClientMedicalConditions
        Inherits MPBaseObject
        Private fClientMedicalConditionsGUID As Guid
        ''' <summary>
        ''' Key(False) makes this the primary key but leaves generation to code, which is why
        ''' AfterConstruction assigns a fresh Guid before the row is first saved.
        ''' </summary>
        <Key(False)>
        Public Property ClientMedicalConditionsGUID() As Guid
            Get
                Return fClientMedicalConditionsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientMedicalConditionsGUID", fClientMedicalConditionsGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' Maps the reference to a column named ClientGUID that holds the referenced client's key;
        ''' Nothing is stored as null. Without an Association attribute, no collection on the client
        ''' side is kept in step with this reference.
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
        Private fMedicalConditions As MedicalConditions
        <Persistent("MedicalConditionGUID")>
        Public Property MedicalConditions() As MedicalConditions
            Get
                Return fMedicalConditions
            End Get
            Set(ByVal value As MedicalConditions)
                SetPropertyValue("MedicalConditions", fMedicalConditions, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Objects made with this constructor live in the shared default session, so any Client or
        ''' MedicalConditions assigned to them must come from that same session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ClientMedicalConditionsGUID = Guid.NewGuid()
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
            Public Const ClientMedicalConditionsGUIDFieldName As String = "ClientMedicalConditionsGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const MedicalConditionsFieldName As String = "MedicalConditions"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientMedicalConditionsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientMedicalConditionsGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    ' Passes the reference name through GetNestedName as the prefix for Client's
                    ' own operands, so a member reached as Fields.Client.X is named as a path that
                    ' crosses this reference.
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicalConditions() As Global.vellaLix.Data.MedicalConditions.FieldsClass
                Get
                    Return New Global.vellaLix.Data.MedicalConditions.FieldsClass(GetNestedName(MedicalConditionsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
