' Maps each row of the ClientAccess table to an XPO persistent object that records what one user
' may do with one client's record. The object links one Client and one Users row and keeps four
' integer access levels, for demographics, consultations, documents and history, along with two
' flags. Every setter goes through SetPropertyValue, so XPO tracks the change and the object is
' written on the next save or commit of its session. The nested FieldsClass gives typed property
' paths for building criteria against this class and the objects it links.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ClientAccess")>
    Partial Public Class ClientAccess
        Inherits MPBaseObject
        Private fClientAccessGUID As Guid
        ''' <summary>
        ''' XPO does not generate this key, so AfterConstruction must assign a new Guid before the
        ''' object is first saved; changing it on a stored object would change its identity.
        ''' </summary>
        <Key(False)>
        Public Property ClientAccessGUID() As Guid
            Get
                Return fClientAccessGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientAccessGUID", fClientAccessGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The association name must match the one on the Client side for XPO to pair this
        ''' reference with the client's collection; the foreign key is kept in the ClientGuid
        ''' column.
        ''' </summary>
        <Association("Client-ClientAccess"), Persistent("ClientGuid")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fUser As Users
        ''' <summary>
        ''' The user is a plain reference stored in the UserID column, with no association, so a
        ''' Users object has no collection of these rows.
        ''' </summary>
        <Persistent("UserID")>
        Public Property User() As Users
            Get
                Return fUser
            End Get
            Set(ByVal value As Users)
                SetPropertyValue("User", fUser, value)
            End Set
        End Property
        ''' <summary>
        ''' ClientAccessHelper sets this when it creates a row, to whether the client's
        ''' ClientPractitionerID equals the user's UserID; reapplying the default levels leaves it
        ''' as it is.
        ''' </summary>
        Private fPrimaryPractitioner As Boolean
        Public Property PrimaryPractitioner() As Boolean
            Get
                Return fPrimaryPractitioner
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("PrimaryPractitioner", fPrimaryPractitioner, value)
            End Set
        End Property
        ''' <summary>
        ''' Demographics, Consultations, Documents and History hold ClientAccess.SecurityLevels
        ''' values as plain integers. ClientAccessHelper writes FullAccess (2) or NoAccess (0) to
        ''' all four together, while nothing here limits the range.
        ''' </summary>
        Private fDemographics As Integer
        Public Property Demographics() As Integer
            Get
                Return fDemographics
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Demographics", fDemographics, value)
            End Set
        End Property
        Private fConsultations As Integer
        Public Property Consultations() As Integer
            Get
                Return fConsultations
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Consultations", fConsultations, value)
            End Set
        End Property
        Private fDocuments As Integer
        Public Property Documents() As Integer
            Get
                Return fDocuments
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Documents", fDocuments, value)
            End Set
        End Property
        Private fHistory As Integer
        Public Property History() As Integer
            Get
                Return fHistory
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("History", fHistory, value)
            End Set
        End Property
        ''' <summary>
        ''' ClientAccessHelper can be told to skip rows with this flag set, and it clears the flag
        ''' whenever it writes the default levels.
        ''' </summary>
        Private fManualUpdate As Boolean
        Public Property ManualUpdate() As Boolean
            Get
                Return fManualUpdate
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ManualUpdate", fManualUpdate, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Without an argument the object is bound to XPO's shared default session, not to a
        ''' caller's unit of work.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ClientAccessGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base Fields, so ClientAccess.Fields returns this class's paths. One
        ''' instance is created on first use and reused after that.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each property returns a criteria operand for its persistent property, and GetNestedName
        ''' adds the path that was passed to the constructor. That lets the same members describe
        ''' this class on its own or when it is reached through another object.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ClientAccessGUIDFieldName As String = "ClientAccessGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const UserFieldName As String = "User"
            Public Const PrimaryPractitionerFieldName As String = "PrimaryPractitioner"
            Public Const DemographicsFieldName As String = "Demographics"
            Public Const ConsultationsFieldName As String = "Consultations"
            Public Const DocumentsFieldName As String = "Documents"
            Public Const HistoryFieldName As String = "History"
            Public Const ManualUpdateFieldName As String = "ManualUpdate"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientAccessGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientAccessGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returning Client.FieldsClass built on the "Client" path lets criteria go on into the
            ''' client's own members, with "Client" as the prefix of each of their names.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Works the same way as Client, with "User" as the prefix of every path built from
            ''' Users.FieldsClass.
            ''' </summary>
            Public ReadOnly Property User() As Global.vellaLix.Data.Users.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Users.FieldsClass(GetNestedName(UserFieldName))
                End Get
            End Property
            Public ReadOnly Property PrimaryPractitioner() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PrimaryPractitionerFieldName))
                End Get
            End Property
            Public ReadOnly Property Demographics() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DemographicsFieldName))
                End Get
            End Property
            Public ReadOnly Property Consultations() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationsFieldName))
                End Get
            End Property
            Public ReadOnly Property Documents() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DocumentsFieldName))
                End Get
            End Property
            Public ReadOnly Property History() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HistoryFieldName))
                End Get
            End Property
            Public ReadOnly Property ManualUpdate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ManualUpdateFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
