' Maps one row of the Ethnicity table through XPO: a Guid key and a text value of up to 100
' characters. Values are written through SetPropertyValue so XPO tracks changes, and the shared
' FieldsClass names both properties for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Ethnicity")>
    Partial Public Class Ethnicity
        Inherits MPBaseObject
        Private fEthnicityGUID As Guid
        <Key(False)>
        Public Property EthnicityGUID() As Guid
            Get
                Return fEthnicityGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("EthnicityGUID", fEthnicityGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The property carries a trailing underscore because a VB member can't share its enclosing
        ''' class's name; the Persistent attribute still maps it to the Ethnicity column.
        ''' </summary>
        Private fEthnicity_ As String
        <Size(100), Persistent("Ethnicity")>
        Public Property Ethnicity_() As String
            Get
                Return fEthnicity_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Ethnicity_", fEthnicity_, value)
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
            EthnicityGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Created once on first access and reused by every caller.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const EthnicityGUIDFieldName As String = "EthnicityGUID"
            ''' <summary>
            ''' Criteria must use "Ethnicity_", the property name, not the column name Ethnicity;
            ''' XPO translates it to the column when it builds SQL.
            ''' </summary>
            Public Const Ethnicity_FieldName As String = "Ethnicity_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property EthnicityGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EthnicityGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Ethnicity_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Ethnicity_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
