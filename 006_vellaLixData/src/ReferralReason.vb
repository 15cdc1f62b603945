' Maps the ReferralReason lookup table: each row is a GUID key and a text of up to 100 characters,
' and Referral points at a row through its ReferralReasonGUID column. A new object takes a fresh
' key in AfterConstruction, and FieldsClass supplies criteria operands for both properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ReferralReason")>
    Partial Public Class ReferralReason
        Inherits MPBaseObject
        Private fReferralReasonGUID As Guid
        <Key(False)>
        Public Property ReferralReasonGUID() As Guid
            Get
                Return fReferralReasonGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferralReasonGUID", fReferralReasonGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The trailing underscore keeps the property name apart from the class name; Persistent
        ''' still maps it to the ReferralReason column, so criteria use ReferralReason_ while the
        ''' table holds ReferralReason.
        ''' </summary>
        Private fReferralReason_ As String
        <Size(100), Persistent("ReferralReason")>
        Public Property ReferralReason_() As String
            Get
                Return fReferralReason_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferralReason_", fReferralReason_, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds to XPO's default session; the session constructor places the object in a given
            ' unit of work instead.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ReferralReasonGUID = Guid.NewGuid()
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
            Public Const ReferralReasonGUIDFieldName As String = "ReferralReasonGUID"
            ''' <summary>
            ''' Holds the property name with its underscore, which criteria resolve, not the column
            ''' name.
            ''' </summary>
            Public Const ReferralReason_FieldName As String = "ReferralReason_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ReferralReasonGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralReasonGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralReason_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralReason_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
