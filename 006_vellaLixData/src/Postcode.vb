' Maps the Postcode table to an XPO object that pairs a postcode with a suburb and an optional
' state. Property changes go through SetPropertyValue so XPO tracks them for commit, and new
' objects get a Guid key in AfterConstruction. StateRegion is a reference stored by key in the
' StateID column. The other partial part of Postcode reads StateRegion to expose the state's name,
' returning an empty string when it is Nothing. The nested FieldsClass supplies criteria operands
' by property name and nests StateRegion's field set for paths through the reference.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Postcode")>
    Partial Public Class Postcode
        Inherits MPBaseObject
        Private fPostcodeGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO never generates this key. AfterConstruction sets it for new objects
        ''' only.
        ''' </summary>
        <Key(False)>
        Public Property PostcodeGUID() As Guid
            Get
                Return fPostcodeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("PostcodeGUID", fPostcodeGUID, value)
            End Set
        End Property
        Private fPostcode_ As String
        ''' <summary>
        ''' The trailing underscore avoids clashing with the class name Postcode, and Persistent
        ''' maps the property back to the Postcode column. The value is capped at 10 characters in
        ''' the schema.
        ''' </summary>
        <Size(10), Persistent("Postcode")>
        Public Property Postcode_() As String
            Get
                Return fPostcode_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Postcode_", fPostcode_, value)
            End Set
        End Property
        Private fSuburb As String
        ''' <summary>
        ''' No unique constraint on postcode and suburb is declared here, so one postcode can appear
        ''' in several rows with different suburbs.
        ''' </summary>
        <Size(100)>
        Public Property Suburb() As String
            Get
                Return fSuburb
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Suburb", fSuburb, value)
            End Set
        End Property
        Private fStateRegion As StateRegion
        ''' <summary>
        ''' The StateID column holds the referenced state's key. This reference joins no
        ''' association, and Nothing is allowed; StateText handles that case.
        ''' </summary>
        <Persistent("StateID")>
        Public Property StateRegion() As StateRegion
            Get
                Return fStateRegion
            End Get
            Set(ByVal value As StateRegion)
                SetPropertyValue("StateRegion", fStateRegion, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Objects created here belong to Session.DefaultSession. Assigning a StateRegion
            ' loaded in another session would mix sessions, which XPO rejects.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            PostcodeGUID = Guid.NewGuid()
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
            Public Const PostcodeGUIDFieldName As String = "PostcodeGUID"
            ''' <summary>
            ''' Criteria use the property name "Postcode_", not the column name "Postcode".
            ''' </summary>
            Public Const Postcode_FieldName As String = "Postcode_"
            Public Const SuburbFieldName As String = "Suburb"
            Public Const StateRegionFieldName As String = "StateRegion"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property PostcodeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PostcodeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Postcode_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Postcode_FieldName))
                End Get
            End Property
            Public ReadOnly Property Suburb() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SuburbFieldName))
                End Get
            End Property
            Public ReadOnly Property StateRegion() As Global.vellaLix.Data.StateRegion.FieldsClass
                Get
                    ' The name "StateRegion" is passed as the prefix to StateRegion's field set,
                    ' so its operands resolve through this postcode's reference.
                    Return New Global.vellaLix.Data.StateRegion.FieldsClass(GetNestedName(StateRegionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
