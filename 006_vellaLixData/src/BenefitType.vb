' Maps the BenefitType table: a Guid key plus a name of up to 100 characters. Because the store
' does not generate the key, AfterConstruction gives each new object a fresh Guid. Setters route
' through SetPropertyValue, and the shared FieldsClass supplies names and operands for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("BenefitType")>
    Partial Public Class BenefitType
        Inherits MPBaseObject
        Private fBenefitTypeGUID As Guid
        ''' <summary>
        ''' Key(False) means the store does not create BenefitTypeGUID, so it must be set before
        ''' saving.
        ''' </summary>
        <Key(False)>
        Public Property BenefitTypeGUID() As Guid
            Get
                Return fBenefitTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("BenefitTypeGUID", fBenefitTypeGUID, value)
            End Set
        End Property
        Private fBenefitType_ As String
        ''' <summary>
        ''' Persistent("BenefitType") stores this underscore-named property in a column named
        ''' BenefitType, but the SetPropertyValue name and BenefitType_FieldName keep the
        ''' underscore, so criteria use the property name.
        ''' </summary>
        <Size(100), Persistent("BenefitType")>
        Public Property BenefitType_() As String
            Get
                Return fBenefitType_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BenefitType_", fBenefitType_, value)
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
            BenefitTypeGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built on first read and then reused; Shadows hides the base Fields so BenefitType.Fields
        ''' returns this class's set.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const BenefitTypeGUIDFieldName As String = "BenefitTypeGUID"
            Public Const BenefitType_FieldName As String = "BenefitType_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Gives a fresh operand for the key on each call.
            ''' </summary>
            Public ReadOnly Property BenefitTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BenefitTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property BenefitType_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BenefitType_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
