' Maps the CancellationReason table: a Guid key plus a reason text stored in a column named
' CancellationReason. AfterConstruction assigns a new Guid because the key is not generated by the
' store. The class is partial, and another part adds the CancellationReasonInactive flag with the
' same SetPropertyValue pattern. A shared FieldsClass supplies names and operands for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CancellationReason")>
    Partial Public Class CancellationReason
        Inherits MPBaseObject
        Private fCancellationReasonGUID As Guid
        ''' <summary>
        ''' Key(False) means CancellationReasonGUID is assigned in code before saving, not generated
        ''' by the store.
        ''' </summary>
        <Key(False)>
        Public Property CancellationReasonGUID() As Guid
            Get
                Return fCancellationReasonGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CancellationReasonGUID", fCancellationReasonGUID, value)
            End Set
        End Property
        Private fCancellationReason_ As String
        ''' <summary>
        ''' The column is named CancellationReason while the property keeps a trailing underscore,
        ''' so SetPropertyValue and the criteria constant use CancellationReason_.
        ''' </summary>
        <Size(100), Persistent("CancellationReason")>
        Public Property CancellationReason_() As String
            Get
                Return fCancellationReason_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CancellationReason_", fCancellationReason_, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Calling the base first keeps any set-up in MPBaseObject ahead of assigning the key.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            CancellationReasonGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built on first read and reused afterwards; Shadows hides the base Fields property.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const CancellationReasonGUIDFieldName As String = "CancellationReasonGUID"
            Public Const CancellationReason_FieldName As String = "CancellationReason_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CancellationReasonGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CancellationReasonGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Builds an operand for the reason text from the underscore name, not from the column
            ''' name.
            ''' </summary>
            Public ReadOnly Property CancellationReason_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CancellationReason_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
