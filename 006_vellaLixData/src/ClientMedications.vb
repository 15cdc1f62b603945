' Records that a client takes a given medication as one ClientMedications row. The row holds its
' own Guid key and references to a Client and a Medications object, stored in the ClientGUID and
' MedicationGUID columns. AfterConstruction creates the key once for new objects, and the setters
' report each change through SetPropertyValue. FieldsClass exposes the same three members as
' criteria operands.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ClientMedications")>
    Partial Public Class ClientMedications
        Inherits MPBaseObject
        ''' <summary>
        ''' Holds Guid.Empty between construction and AfterConstruction; XPO does not fill it
        ''' because the Key attribute turns generation off.
        ''' </summary>
        Private fClientMedicationsGUID As Guid
        <Key(False)>
        Public Property ClientMedicationsGUID() As Guid
            Get
                Return fClientMedicationsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientMedicationsGUID", fClientMedicationsGUID, value)
            End Set
        End Property
        Private fClient As Client
        <Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fMedications As Medications
        <Persistent("MedicationGUID")>
        Public Property Medications() As Medications
            Get
                Return fMedications
            End Get
            Set(ByVal value As Medications)
                ' The assigned medication must come from this object's session, because XPO
                ' refuses references that mix objects from different sessions. This matters for
                ' objects built with the parameterless constructor on the default session.
                SetPropertyValue("Medications", fMedications, value)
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
            ClientMedicationsGUID = Guid.NewGuid()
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
            ''' <summary>
            ''' Each constant has to spell its property's name exactly. Criteria resolve names at
            ''' run time, so a mismatch compiles cleanly and only fails when a query runs.
            ''' </summary>
            Public Const ClientMedicationsGUIDFieldName As String = "ClientMedicationsGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const MedicationsFieldName As String = "Medications"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientMedicationsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientMedicationsGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property Medications() As Global.vellaLix.Data.Medications.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Medications.FieldsClass(GetNestedName(MedicationsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
